''' <summary>
''' Holds a mutable list of temporary documents, returned by reference, and shared accessors that
''' load and save a Short under a resource-resolved key through ValueStore.
''' </summary>
Public NotInheritable Class TempDocumentRegistry

	Private prel_schedeP As New List(Of CaltevexCom.tmp.tmpDoc)

	Public Function GetDocuments() As List(Of CaltevexCom.tmp.tmpDoc)
		Return prel_schedeP
	End Function
	Friend Shared Function GetStoredVersion() As Short
		Dim vlr As Short = 0
		Return ValueStore.LoadShort(ResourceStringResolver.GetString(358698030), vlr)
	End Function
	Friend Shared Sub SetStoredVersion(valueP As Short)
		ValueStore.SaveShort(ResourceStringResolver.GetString(358698030), valueP)
	End Sub

End Class
