' The fields that AppointmentForm's designer code uses, and the members its other pieces call.

Partial Public NotInheritable Class AppointmentForm

    ''' <summary>
    ''' AppointmentDescriptioTxt is both DescriptionEdit and TextBox2, so the description memo gets
    ''' focus after a customer search finds one match, and its text is copied to the controller on
    ''' save.
    ''' </summary>
    Friend AppointmentDescriptioTxt As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' Despite its name, this DateEdit is the end-time editor (EndDateEdit); ApplyDuration writes
    ''' the start plus the total article minutes into it.
    ''' </summary>
    Friend AppointmentEventType As DevExpress.XtraEditors.DateEdit
    Friend AppointmentLabelComboBox As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
    Friend AppointmentResourcesEdit As DevExpress.XtraScheduler.UI.AppointmentResourceEdit
    Friend AppointmentStatusComboBox As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
    ''' <summary>
    ''' This is the start-time editor (StartDateEdit), the base from which ApplyDuration computes
    ''' the end.
    ''' </summary>
    Friend AppointmentSubjectDateEdit As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' Despite its type and name, this button opens the quantity dialog through SelectQuantity; the
    ''' chosen quantity applies to the next added article only.
    ''' </summary>
    Friend AppointmentSubjectTxt As DevExpress.XtraEditors.SimpleButton
    Friend BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend BarDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend BarManager1 As DevExpress.XtraBars.BarManager
    Friend BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend Descriptiontxt As DevExpress.XtraEditors.TextEdit
    Friend GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' GridLookUpEdit1 serves as both CustomerLookupEdit and NuovoClienteLookUpEdit; its EditValue
    ''' holds the selected customer gid, and any change, including one made from code, raises
    ''' CustomerChanged.
    ''' </summary>
    Friend GridLookUpEdit1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem28 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem30 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem31 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend LegendaTxt As DevExpress.XtraEditors.MemoEdit
    Friend Locationtxt As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Session1 holds the temporary article rows; ResetArticlesSession replaces it, so
    ''' ArticlesUnitOfWork returns whatever session was last set, and Nothing between the two calls
    ''' in SetSession.
    ''' </summary>
    Friend Session1 As DevExpress.Xpo.Session
    Friend Session2 As DevExpress.Xpo.Session
    ''' <summary>
    ''' TextEdit2 is the customer code box under two names, CustomerCodeEdit and TextBox1; its
    ''' autocomplete list holds customer numbers and card numbers, and leaving it runs
    ''' SearchCustomer.
    ''' </summary>
    Friend TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend ValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    ''' <summary>
    ''' XpCollection1 is the article list shown in the grid; RecalculateMinutes evaluates the total
    ''' only when it is not empty.
    ''' </summary>
    Friend XpCollection1 As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' XpoCollection1 is reached as both LookupCollection and ClientesView; a customer created from
    ''' the search is added to it and the collection is reloaded.
    ''' </summary>
    Friend XpoCollection1 As DevExpress.Xpo.XPCollection
    Friend XtraLayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend clienti As DevExpress.XtraGrid.Views.Grid.GridView
    Friend cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' cmdCreaIncarico is the delete-appointment button (DELAPATT), which SetReadOnly(True)
    ''' disables.
    ''' </summary>
    Friend cmdCreaIncarico As DevExpress.XtraEditors.SimpleButton
    Friend cmdPacchetto As DevExpress.XtraEditors.SimpleButton
    Friend cmdanag As DevExpress.XtraEditors.SimpleButton
    Friend cmdanagArt As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' cmdincarico is the save button under both SaveButton and salva; the limit check and
    ''' SetReadOnly(True) each only disable it, and neither path enables it again.
    ''' </summary>
    Friend cmdincarico As DevExpress.XtraEditors.SimpleButton
    Friend cmdnuovo As DevExpress.XtraEditors.SimpleButton
    Friend gridappGoto As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' idArticolo shows the attended-appointments count and txtDescrArt the appointment count, both
    ''' filled by LoadCustomerDetails.
    ''' </summary>
    Friend idArticolo As DevExpress.XtraEditors.TextEdit
    Friend kleRipartisci As DevExpress.XtraBars.Bar
    Friend txtDescrArt As DevExpress.XtraEditors.TextEdit

    ' The same controls and sessions under the names the other pieces use.
    Private Function StatusEdit() As DevExpress.XtraScheduler.UI.AppointmentStatusEdit
        Return AppointmentStatusComboBox
    End Function
    Private Function LabelEdit() As DevExpress.XtraScheduler.UI.AppointmentLabelEdit
        Return AppointmentLabelComboBox
    End Function
    Private Function ResourceEdit() As DevExpress.XtraScheduler.UI.AppointmentResourceEdit
        Return AppointmentResourcesEdit
    End Function
    Private Function CustomerLookupEdit() As DevExpress.XtraEditors.SearchLookUpEdit
        Return GridLookUpEdit1
    End Function
    Private Function NuovoClienteLookUpEdit() As DevExpress.XtraEditors.SearchLookUpEdit
        Return GridLookUpEdit1
    End Function
    Private Function CustomerCodeEdit() As DevExpress.XtraEditors.TextEdit
        Return TextEdit2
    End Function
    Private Function TextBox1() As DevExpress.XtraEditors.TextEdit
        Return TextEdit2
    End Function
    Private Function TextBox2() As DevExpress.XtraEditors.MemoEdit
        Return AppointmentDescriptioTxt
    End Function
    Private Function DescriptionEdit() As DevExpress.XtraEditors.MemoEdit
        Return AppointmentDescriptioTxt
    End Function
    Private Function StartDateEdit() As DevExpress.XtraEditors.DateEdit
        Return AppointmentSubjectDateEdit
    End Function
    Private Function EndDateEdit() As DevExpress.XtraEditors.DateEdit
        Return AppointmentEventType
    End Function
    Private Function NoteEdit() As DevExpress.XtraEditors.MemoEdit
        Return LegendaTxt
    End Function
    Private Function FirstDocumentDateEdit() As DevExpress.XtraEditors.TextEdit
        Return Locationtxt
    End Function
    Private Function FirstDocumentUserEdit() As DevExpress.XtraEditors.TextEdit
        Return Descriptiontxt
    End Function
    Private Function AppointmentsCountEdit() As DevExpress.XtraEditors.TextEdit
        Return txtDescrArt
    End Function
    Private Function AttendedCountEdit() As DevExpress.XtraEditors.TextEdit
        Return idArticolo
    End Function
    Private Function SaveButton() As DevExpress.XtraEditors.SimpleButton
        Return cmdincarico
    End Function
    Private Function salva() As DevExpress.XtraEditors.SimpleButton
        Return cmdincarico
    End Function
    Private Function CustomerButton() As DevExpress.XtraEditors.SimpleButton
        Return cmdnuovo
    End Function
    Private Function ActivityButton() As DevExpress.XtraEditors.SimpleButton
        Return cmdanagArt
    End Function
    Private Function DetailButton() As DevExpress.XtraEditors.SimpleButton
        Return cmdanag
    End Function
    Private Function InfoControl() As DevExpress.XtraEditors.SimpleButton
        Return AppointmentSubjectTxt
    End Function
    Private Function RecurrenceButton() As DevExpress.XtraEditors.SimpleButton
        Return cmdPacchetto
    End Function
    Private Function DELAPATT() As DevExpress.XtraEditors.SimpleButton
        Return cmdCreaIncarico
    End Function
    Private Function ArticlesGrid() As DevExpress.XtraGrid.GridControl
        Return gridappGoto
    End Function
    Private Function ArticlesGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return GridView1
    End Function
    Private Function ArticlesCollection() As DevExpress.Xpo.XPCollection
        Return XpCollection1
    End Function
    Private Function LookupCollection() As DevExpress.Xpo.XPCollection
        Return XpoCollection1
    End Function
    Private Function ClientesView() As DevExpress.Xpo.XPCollection
        Return XpoCollection1
    End Function
    Private Function MainLayoutControl() As DevExpress.XtraLayout.LayoutControl
        Return XtraLayoutControl1
    End Function
    Private Function ValidationProvider() As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
        Return ValidationProvider1
    End Function
    Private Function ArticlesUnitOfWork() As DevExpress.Xpo.Session
        Return Session1
    End Function
    ''' <summary>
    ''' MainUnitOfWork and currUOW both return _dataSession, so nested units of work begun from
    ''' either share the same parent.
    ''' </summary>
    Private Function MainUnitOfWork() As DevExpress.Xpo.Session
        Return _dataSession
    End Function
    Private Function currUOW() As DevExpress.Xpo.Session
        Return _dataSession
    End Function
    ' The articles are kept in the given session, the one the scheduler reads them back from when it saves.
    Private Sub ResetArticlesSession(s As DevExpress.Xpo.Session)
        ' Only ArticlesUnitOfWork changes here; ArticlesCollection.Session must be reassigned
        ' separately, as SetSession does right after.
        Session1 = s
    End Sub

    ' Autocomplete keys: the customer code with the customer's key, and the card number.
    Private Function BuildCustomerKey(c As cliente) As System.Web.UI.Pair
        ' First is the numeric customer code boxed as Object and Second the gid; for example
        ' customer 152 gives a pair that GetCustomerKeyLabel turns into the text "152" and the
        ' load loop into a list entry keyed by that gid.
        Return New System.Web.UI.Pair(c.idCliente, c.gid)
    End Function
    Private Function GetCustomerKeyLabel(p As System.Web.UI.Pair) As String
        Return CStr(p.First)
    End Function
    Private Function HasCard(c As cliente) As Boolean
        ' Cards that are empty or whitespace are left out, so only customers with a card number
        ' get a second autocomplete entry.
        Return Not String.IsNullOrWhiteSpace(c.tessera)
    End Function
    Private Function SelectCustomer(c As cliente) As cliente
        ' This overload takes a cliente and returns it unchanged, serving as the query's Select;
        ' the parameterless SelectCustomer opens the customer picker instead, and Visual Basic
        ' picks between them by the argument.
        Return c
    End Function
    Private Function GetCardNumber(c As cliente) As String
        Return c.tessera
    End Function

    ' The events the handlers of the other pieces need; called at the end of InitializeComponent.
    Private Sub WireEvents()
        ' The handlers are attached with AddHandler rather than Handles, so this must run once per
        ' form; each further call would attach every handler again and run it twice per event.
        AddHandler cmdincarico.Click, AddressOf SaveAppointment
        AddHandler cmdnuovo.Click, AddressOf OnEditCustomerClick
        AddHandler cmdanagArt.Click, AddressOf SelectArticle
        AddHandler cmdanag.Click, AddressOf AddArticleClick
        AddHandler AppointmentSubjectTxt.Click, AddressOf SelectQuantity
        AddHandler cmdCreaIncarico.Click, AddressOf OnDeleteAppointmentClick
        AddHandler gridappGoto.PreviewKeyDown, AddressOf HandleGridKeyDown
        ' Setting EditValue from code also raises this, so CustomerChanged reloads the details
        ' whenever the gid differs from _customer; callers that then call LoadCustomerDetails
        ' themselves load them once more.
        AddHandler GridLookUpEdit1.EditValueChanged, AddressOf CustomerChanged
        ' OnSearchKeyDown forces validation with DoValidate on Enter, so the search runs on Enter
        ' as well as on leaving the box.
        AddHandler TextEdit2.Validated, AddressOf SearchCustomer
        AddHandler TextEdit2.KeyDown, AddressOf OnSearchKeyDown
    End Sub
End Class
