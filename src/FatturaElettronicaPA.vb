''' <summary>
''' Holds three things: a decimal holder whose net amount is total minus discount, a service that
''' fills fields from a settings dictionary and turns them into update items, and an exception with
''' a fixed resolved message. In the service, data flows from ApplySettings into its own fields and
''' inherited ones. BuildKeyList and CreateUpdateItem then read those fields to build key clauses
''' and metadata, and BuildUpdateRequest passes a list of those items to the inherited PostUpdate.
''' ApplySettings has to run before the item builders, or they read unset fields.
''' </summary>
Public NotInheritable Class InvoiceTotals

    Private _total As Decimal

    Private _discount As Decimal

    Private _instanceId As Guid

    Public Sub New()

    End Sub

    Public Function GetInstanceId() As Guid
        Return _instanceId
    End Function

    Public Sub SetInstanceId(ByVal value As Guid)
        _instanceId = value
    End Sub

    Public Function GetDiscount() As Decimal
        Return _discount
    End Function

    Public Sub SetDiscount(ByVal value As Decimal)
        _discount = value
    End Sub

    Public Function GetTotal() As Decimal
        Return _total
    End Function

    Public Sub SetTotal(ByVal value As Decimal)
        _total = value
    End Sub

    Public Function GetNetAmount() As Decimal
        ' No clamping is done, so total 100.00 with discount 15.50 gives 84.50, and a discount of
        ' 120 gives -20.
        Return _total - _discount
    End Function
End Class

Public NotInheritable Class UpdateService
    Inherits ConfigClient

    Private _name2 As String

    Private _quantity As Integer

    Private _reference As String

    Private _description2 As String

    Public Sub New()
        ' Sets the inherited _region to the same resolved string that BuildJson writes as its
        ' second property.
        _region = ResourceStringResolver.GetString(358718286)
    End Sub

    ''' <summary>
    ''' Each key is compared, ignoring case under the current culture, against resolved names in a
    ''' fixed order, and the first match wins. Keys that differ only in case map to the same field,
    ''' so the one enumerated last overwrites the earlier one. Keys that match nothing are recorded
    ''' rather than rejected.
    ''' </summary>
    Friend Sub ApplySettings(settings As Dictionary(Of String, String))

        For Each key As String In settings.Keys

            If (key.Equals(ResourceStringResolver.GetString(358715773), StringComparison.CurrentCultureIgnoreCase)) Then

                _name = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358715756), StringComparison.CurrentCultureIgnoreCase)) Then

                _endDate = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358715741), StringComparison.CurrentCultureIgnoreCase)) Then

                _fileName = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358718138), StringComparison.CurrentCultureIgnoreCase)) Then

                _tag = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358718085), StringComparison.CurrentCultureIgnoreCase)) Then

                _name2 = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358718181), StringComparison.CurrentCultureIgnoreCase)) Then

                _description = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358718175), StringComparison.CurrentCultureIgnoreCase)) Then

                _startDate = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358718012), StringComparison.CurrentCultureIgnoreCase)) Then

                _category = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358717982), StringComparison.CurrentCultureIgnoreCase)) Then

                _owner = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358718067), StringComparison.CurrentCultureIgnoreCase)) Then

                _label = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358718046), StringComparison.CurrentCultureIgnoreCase)) Then

                _description2 = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358717872), StringComparison.CurrentCultureIgnoreCase)) Then

                _reference = settings(key)

            ElseIf (key.Equals(ResourceStringResolver.GetString(358717843), StringComparison.CurrentCultureIgnoreCase)) Then

                ' Integer.Parse throws on non-numeric or out-of-range text, which ends the loop
                ' and keeps the fields already assigned by earlier keys.
                _quantity = Integer.Parse(settings(key))

            Else

                ' The unknown key is formatted into a message and added to the inherited _values
                ' collection, and processing continues with the next key.
                _values.Add(String.Format(ResourceStringResolver.GetString(358715626), key))

            End If

        Next

    End Sub

    Protected Friend Function ExportText() As String

        ' Same result as ExportTextFormatted(False).
        Return PostRequest(ConfigClient.ExportFormat.Json, False, _name)

    End Function

    Protected Friend Function ExportTextFormatted(debug As Boolean) As String

        Return PostRequest(ConfigClient.ExportFormat.Json, debug, _name)

    End Function

    Friend Shared Function BuildEmptyJson() As String

        ' Shorthand for BuildJson with an empty filter and debug off.
        Return BuildJson(String.Empty, False)

    End Function

    Friend Shared Function BuildJson(stringFilter As String, debug As Boolean) As String

        Using chilkatJson = New Chilkat.JsonObject

            ' AddStringAt with index -1 appends, so the emitted object holds the filter, a fixed
            ' resolved value and the debug flag, in that order. The Using block disposes the
            ' object after Emit has produced the returned text.
            chilkatJson.AddStringAt(-1, ResourceStringResolver.GetString(358719274), stringFilter)

            chilkatJson.AddStringAt(-1, ResourceStringResolver.GetString(358719249), ResourceStringResolver.GetString(358718286))

            chilkatJson.AddBoolAt(-1, ResourceStringResolver.GetString(358719237), debug)

            Return chilkatJson.Emit()

        End Using

    End Function

    Protected Friend Function SaveEncodedFileToStorage() As String

        ' Both save into the fixed folder from GetStoragePath.
        Return MyBase.SaveEncodedFile(GetStoragePath())

    End Function

    Protected Friend Function SaveEncodedFileToStorage(conTimestamp As Boolean) As String

        ' Passes conTimestamp on to the base overload unchanged.
        Return MyBase.SaveEncodedFile(GetStoragePath(), conTimestamp)

    End Function

    ''' <summary>
    ''' Each clause is its own one-entry dictionary. If a description is set, it is the only clause.
    ''' Otherwise three clauses follow in the order reference, category, start date, and values
    ''' never set by ApplySettings stay Nothing.
    ''' </summary>
    Friend Function BuildKeyList() As List(Of Dictionary(Of String, String))

        Dim Clause As Dictionary(Of String, String)

        Dim keys As New List(Of Dictionary(Of String, String))

        ' A whitespace-only description counts as missing and selects the three-clause branch.
        If (Not String.IsNullOrWhiteSpace(_description)) Then

            Clause = New Dictionary(Of String, String)

            Clause.Add(ResourceStringResolver.GetString(358718181), _description)

            keys.Add(Clause)

        Else

            Clause = New Dictionary(Of String, String)
            Clause.Add(ResourceStringResolver.GetString(358717872), _reference)

            keys.Add(Clause)

            Clause = New Dictionary(Of String, String)
            Clause.Add(ResourceStringResolver.GetString(358718012), _category)

            keys.Add(Clause)

            Clause = New Dictionary(Of String, String)
            Clause.Add(ResourceStringResolver.GetString(358717835), _startDate)

            keys.Add(Clause)

        End If

        Return keys

    End Function

    ''' <summary>
    ''' Builds one item: keys from BuildKeyList plus three one-entry metadata dictionaries in a
    ''' fixed order. The first metadata entry uses the same key name that ApplySettings reads into
    ''' _owner.
    ''' </summary>
    Friend Function CreateUpdateItem(idTrasmittente As String, idPaese As String, progressivoInvio As Date) As CaltevexCom.clsTTFatturaUpdate_Item

        Dim Metadata_item As Dictionary(Of String, Object)

        Dim MetaData_collection As Dictionary(Of String, Object)

        Dim longDouble_item As Dictionary(Of String, Object)

        Dim _ttFattura_ As New CaltevexCom.clsTTFatturaUpdate_Item

        _ttFattura_.keys = BuildKeyList()

        _ttFattura_.metadata = New List(Of Dictionary(Of String, Object))

        MetaData_collection = New Dictionary(Of String, Object)

        MetaData_collection.Add(ResourceStringResolver.GetString(358717982), idTrasmittente)

        _ttFattura_.metadata.Add(MetaData_collection)

        longDouble_item = New Dictionary(Of String, Object)

        longDouble_item.Add(ResourceStringResolver.GetString(358717930), idPaese)

        _ttFattura_.metadata.Add(longDouble_item)

        Metadata_item = New Dictionary(Of String, Object)

        ' The date is rendered with a resolved format string under the current culture, so
        ' culture-sensitive specifiers follow the thread's settings.
        Metadata_item.Add(ResourceStringResolver.GetString(358717899), progressivoInvio.ToString(ResourceStringResolver.GetString(358618186)))

        _ttFattura_.metadata.Add(Metadata_item)

        Return _ttFattura_

    End Function

    Protected Friend Function BuildUpdateRequest(fatturaElettronica As List(Of CaltevexCom.clsTTFatturaUpdate_Item)) As String

        ' Passes this instance together with the items to PostUpdate and returns its string.
        Return PostUpdate(Me, fatturaElettronica)

    End Function

    Public Shared Function GetStoragePath() As String

        ' Combines the invoice output folder with two resolved segments. The method is Shared and
        ' reads no instance state, so every instance gets the same path.
        Return IO.Path.Combine(ElectronicInvoiceExporter.GetInvoiceOutputFolder(), ResourceStringResolver.GetString(358717716), ResourceStringResolver.GetString(358708970))

    End Function

    Public Function GetSupplierName() As String
        ' Backed by _description2, which ApplySettings also fills.
        Return _description2
    End Function

    Public Sub SetSupplierName(ByVal value As String)
        _description2 = value
    End Sub

    Public Function GetReference() As String
        Return _reference
    End Function

    Public Sub SetReference(ByVal value As String)
        _reference = value
    End Sub

    Public Function GetQuantity() As Integer
        Return _quantity
    End Function

    Public Sub SetQuantity(ByVal value As Integer)
        _quantity = value
    End Sub

    Public Function GetName2() As String
        Return _name2
    End Function

    Public Sub SetName2(ByVal value As String)
        _name2 = value
    End Sub
End Class

Public NotInheritable Class DefaultDocument
    Inherits AppException2

    Public Sub New()
        ' The message is resolved once when the exception is constructed.
        MyBase.New(ResourceStringResolver.GetString(358618043))

    End Sub

End Class
