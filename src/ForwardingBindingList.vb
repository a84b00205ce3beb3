Imports System.ComponentModel
Imports System.Runtime.CompilerServices

''' <summary>
''' Funziona nella stessa maniera delle classi BindingListView e BindingListViewDataGrid
''' , ma conserva l'ordinamento nel caso di rebinding (ME-78)
''' </summary>
Friend NotInheritable Class ForwardingBindingList
	Inherits Component
	Implements IBindingList
	Implements ITypedList

	''' <summary>
	''' Lista
	''' </summary>
	Private _list As IBindingList

	''' <summary>
	''' Chiave dell'evento ListChanged
	''' </summary>
	Private Shared ReadOnly _listChangedKey As New Object

	''' <summary>
	''' Costruttore
	''' </summary>
	Public Sub New(ByVal list As IBindingList)
		' A Nothing list is accepted and no handler is attached; members that forward to the inner
		' list need one set through SetInnerList first.
		_list = list
		If _list IsNot Nothing Then AddHandler _list.ListChanged, AddressOf InnerListChanged
	End Sub

	''' <summary>
	''' Costruttore
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Legge la lista sulla quale è possibile operare
	''' </summary>
	Public Function GetInnerList() As IBindingList
		Return _list
	End Function

	''' <summary>
	''' Scrive la lista sulla quale è possibile operare
	''' </summary>
	Public Sub SetInnerList(ByVal value As IBindingList)
		' Same instance: return early so no Reset is raised and the handler is not attached a
		' second time.
		If value Is _list Then Return
		' Detach from the old list first, otherwise its changes would keep reaching this wrapper's
		' subscribers.
		If _list IsNot Nothing Then RemoveHandler _list.ListChanged, AddressOf InnerListChanged
		_list = value
		If _list IsNot Nothing Then AddHandler _list.ListChanged, AddressOf InnerListChanged
		' Reset with index -1 tells bound controls to reread everything, while they stay bound to
		' this same wrapper object across list swaps.
		OnListChanged(New ListChangedEventArgs(ListChangedType.Reset, -1))
	End Sub

	''' <summary>
	''' Genera l'evento ListChanged
	''' </summary>
	Private Sub OnListChanged(ByVal e As ListChangedEventArgs)
		' Handlers are kept in the Component's Events list under a shared key; Nothing means
		' nobody is subscribed.
		Dim ex = TryCast(Events(_listChangedKey), ListChangedEventHandler)
		If ex Is Nothing Then Return
		ex.Invoke(Me, e)
	End Sub

	''' <summary>
	''' Passa a chi di dovere le notifiche della lista interna
	''' </summary>
	Private Sub InnerListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
		' Inner notifications are re-raised unchanged, with this wrapper as sender.
		OnListChanged(e)
	End Sub

	''' <summary>
	''' Resetta la collezione
	''' </summary>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Unhooking drops the inner list's delegate reference to this wrapper, so the inner list
		' no longer keeps it alive.
		If disposing AndAlso _list IsNot Nothing Then
			RemoveHandler _list.ListChanged, AddressOf InnerListChanged
			_list = Nothing
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' Aggiunge un indice al database
	''' </summary>
	Private Sub AddIndex(ByVal prop As PropertyDescriptor) Implements IBindingList.AddIndex
		_list.AddIndex(prop)
	End Sub

	''' <summary>
	''' Non supportato
	''' </summary>
	Private Function AddNew() As Object Implements IBindingList.AddNew
		' Always throws, consistent with AllowNew returning False.
		Throw New NotSupportedException
	End Function

	''' <summary>
	''' Restituisce True
	''' </summary>
	Private ReadOnly Property AllowEdit As Boolean Implements IBindingList.AllowEdit
		Get
			Return True
		End Get
	End Property

	''' <summary>
	''' Restituisce False
	''' </summary>
	Private ReadOnly Property AllowNew As Boolean Implements IBindingList.AllowNew
		Get
			Return False
		End Get
	End Property

	''' <summary>
	''' Restituisce False
	''' </summary>
	Private ReadOnly Property AllowRemove As Boolean Implements IBindingList.AllowRemove
		Get
			Return False
		End Get
	End Property

	''' <summary>
	''' Applica l'ordinamento
	''' </summary>
	Private Sub ApplySort(ByVal prop As PropertyDescriptor, ByVal direction As ListSortDirection) Implements IBindingList.ApplySort
		' Sort state lives in the inner list; IsSorted, SortProperty and SortDirection read it
		' back from there.
		_list.ApplySort(prop, direction)
	End Sub

	''' <summary>
	''' Trova un oggetto basandosi su una proprietà
	''' </summary>
	Private Function Find(ByVal prop As PropertyDescriptor, ByVal key As Object) As Integer Implements IBindingList.Find
		Return _list.Find(prop, key)
	End Function

	''' <summary>
	''' Restituisce True se la lista è ordinata
	''' </summary>
	Private ReadOnly Property IsSorted As Boolean Implements IBindingList.IsSorted
		Get
			Return _list.IsSorted
		End Get
	End Property

	''' <summary>
	''' Evento di modifica della lista
	''' </summary>
	Private Custom Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged
		AddHandler(ByVal value As ListChangedEventHandler)
			' Subscribers are stored here, not on the inner list, so they survive SetInnerList.
			Events.AddHandler(_listChangedKey, value)
		End AddHandler
		RemoveHandler(ByVal value As ListChangedEventHandler)
			Events.RemoveHandler(_listChangedKey, value)
		End RemoveHandler
		RaiseEvent(ByVal sender As Object, ByVal e As ListChangedEventArgs)
			' Raising goes through OnListChanged, the same path as inner notifications.
			OnListChanged(e)
		End RaiseEvent
	End Event

	''' <summary>
	''' Rimuove un indice al database
	''' </summary>
	Private Sub RemoveIndex(ByVal prop As PropertyDescriptor) Implements IBindingList.RemoveIndex
		_list.RemoveIndex(prop)
	End Sub

	''' <summary>
	''' Rimuove l'ordinamento al database
	''' </summary>
	Private Sub RemoveSort() Implements IBindingList.RemoveSort
		_list.RemoveSort()
	End Sub

	''' <summary>
	''' Restituisce la direzione dell'ordinamento
	''' </summary>
	Private ReadOnly Property SortDirection As System.ComponentModel.ListSortDirection Implements IBindingList.SortDirection
		Get
			Return _list.SortDirection
		End Get
	End Property

	''' <summary>
	''' Restituisce la proprietà per la quale avviene l'ordinamento
	''' </summary>
	Private ReadOnly Property SortProperty As System.ComponentModel.PropertyDescriptor Implements IBindingList.SortProperty
		Get
			Return _list.SortProperty
		End Get
	End Property

	''' <summary>
	''' Restituisce il valore della lista interna
	''' </summary>
	Private ReadOnly Property SupportsChangeNotification As Boolean Implements IBindingList.SupportsChangeNotification
		Get
			Return _list.SupportsChangeNotification
		End Get
	End Property

	''' <summary>
	''' Restituisce il valore della lista interna
	''' </summary>
	Private ReadOnly Property SupportsSearching As Boolean Implements IBindingList.SupportsSearching
		Get
			Return _list.SupportsSearching
		End Get
	End Property

	''' <summary>
	''' Restituisce il valore della lista interna
	''' </summary>
	Private ReadOnly Property SupportsSorting As Boolean Implements IBindingList.SupportsSorting
		Get
			Return _list.SupportsSorting
		End Get
	End Property

	''' <summary>
	''' Aggiunta
	''' </summary>
	Private Function Add(ByVal value As Object) As Integer Implements IList.Add
		Return _list.Add(value)
	End Function

	''' <summary>
	''' Pulitura
	''' </summary>
	Private Sub Clear() Implements IList.Clear
		_list.Clear()
	End Sub

	''' <summary>
	''' Contiene
	''' </summary>
	Private Function Contains(ByVal value As Object) As Boolean Implements IList.Contains
		Return _list.Contains(value)
	End Function

	''' <summary>
	''' Indice
	''' </summary>
	Private Function IndexOf(ByVal value As Object) As Integer Implements IList.IndexOf
		Return _list.IndexOf(value)
	End Function

	''' <summary>
	''' Inserimento
	''' </summary>
	Private Sub Insert(ByVal index As Integer, ByVal value As Object) Implements IList.Insert
		_list.Insert(index, value)
	End Sub

	''' <summary>
	''' RiservedSize
	''' </summary>
	Private ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
		Get
			Return _list.IsFixedSize
		End Get
	End Property

	''' <summary>
	''' ReadOnly
	''' </summary>
	Private ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly
		Get
			' Always False, whatever the inner list reports.
			Return False
		End Get
	End Property

	''' <summary>
	''' Rimozione
	''' </summary>
	Private Sub Remove(ByVal value As Object) Implements IList.Remove
		_list.Remove(value)
	End Sub

	''' <summary>
	''' Rimozione per indice
	''' </summary>
	Private Sub RemoveAt(ByVal index As Integer) Implements IList.RemoveAt
		_list.RemoveAt(index)
	End Sub

	''' <summary>
	''' Indicizzatore
	''' </summary>
	Private Property Item(ByVal index As Integer) As Object Implements IList.Item
		Get
			Return _list(index)
		End Get
		Set(ByVal value As Object)
			_list(index) = value
		End Set
	End Property

	''' <summary>
	''' CopiaIn
	''' </summary>
	Private Sub CopyTo(ByVal array As Array, ByVal index As Integer) Implements ICollection.CopyTo
		_list.CopyTo(array, index)
	End Sub

	''' <summary>
	''' Conto
	''' </summary>
	Private ReadOnly Property Count As Integer Implements ICollection.Count
		Get
			Return _list.Count
		End Get
	End Property

	''' <summary>
	''' Sincronizzato
	''' </summary>
	Private ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
		Get
			Return _list.IsSynchronized
		End Get
	End Property

	''' <summary>
	''' SyncRoot
	''' </summary>
	Private ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
		Get
			Return _list.SyncRoot
		End Get
	End Property

	''' <summary>
	''' Restituisce l'enumeratore
	''' </summary>
	Private Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
		Return _list.GetEnumerator
	End Function

	''' <summary>
	''' Restituisce l'elenco delle proprietà della collezione
	''' </summary>
	Private Function GetItemProperties(ByVal listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
		Dim flt As ITypedList = TryCast(_list, ITypedList)
		Dim pdc As PropertyDescriptorCollection
		If flt Is Nothing Then
			' Without ITypedList, properties come from the first item's runtime type; an empty
			' list or a request for a child list gives an empty collection.
			If _list.Count = 0 OrElse listAccessors IsNot Nothing Then
				pdc = New PropertyDescriptorCollection(New PropertyDescriptor() {})
			Else
				' Only item 0 is inspected, so items of other types in the same list are not
				' reflected.
				pdc = TypeDescriptor.GetProperties(_list(0))
			End If
		Else
			pdc = flt.GetItemProperties(listAccessors)
		End If
		Dim li As New List(Of PropertyDescriptor)
		For Each pd As PropertyDescriptor In pdc
			' Every descriptor is wrapped, so the returned collection never holds the inner list's
			' descriptors directly.
			li.Add(New ReadOnlyPropertyWrapper(pd))
		Next
		Return New PropertyDescriptorCollection(li.ToArray)
	End Function

	''' <summary>
	''' Restituisce il nome della lista (tipo degli elementi)
	''' </summary>
	Private Function GetListName(ByVal listAccessors() As PropertyDescriptor) As String Implements ITypedList.GetListName
		Dim flt As ITypedList = TryCast(_list, ITypedList)
		If flt Is Nothing Then
			' Same fallback as GetItemProperties: an empty list or non-null listAccessors gives an
			' empty name, otherwise the first item's type name.
			If _list.Count = 0 OrElse listAccessors IsNot Nothing Then
				Return String.Empty
			Else
				Return _list(0).GetType.Name
			End If
		Else
			Return flt.GetListName(listAccessors)
		End If
	End Function

End Class
