Partial Public NotInheritable Class DataEntryForm2
    Inherits MainForm

    ''' <summary>
    ''' JoinControls reads these fields, so it must run only after they hold their controls.
    ''' Otherwise every alias it copies from them stays Nothing.
    ''' </summary>
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents NoteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Num As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PostalCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ProvinceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Ref As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Session1 is the one XPO session behind formSession, sessionDocument and both collections
    ''' JoinControls creates. Reloading through one of these names therefore refreshes objects seen
    ''' through the others.
    ''' </summary>
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents TaxCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents [as] As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents aa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents act As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents als As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ass As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnannulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btncopia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnok As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnsalva As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnvisuali As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cc As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents coldata As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnrdocum As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colragSoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltotfinr As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents csx As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents dadad As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents eee As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ex As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents ffrefr As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grd As DevExpress.XtraGrid.GridControl
    Friend WithEvents iis As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lba As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcg3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lci17 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lci18 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lci20 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lci22 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciok As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcix As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents mex As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents prov As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ref1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ref2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents rlucmes As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents rlunazione As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents rlutipocatDoc As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents saddd As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtaspbeni As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtbollo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcambio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcap As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcitta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtcurrency As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtdatascadenzapagamento As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtmarca As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtmodpag As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnomecliente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnote As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtnote2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtnumerodoc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtpiva As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtprovincia As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsconto1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsconto2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtverso As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents wds As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents weq As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents www As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpc As DevExpress.Xpo.XPCollection
    Friend WithEvents xpc2x As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' xpc3 is also reached as XpoCollectionBindingSource, and both names refer to the same
    ''' collection instance.
    ''' </summary>
    Friend WithEvents xpc3 As DevExpress.Xpo.XPCollection
    Friend WithEvents xs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xsxs As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents za As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents zxxz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents zz As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' formSession and sessionDocument both receive Session1, and xpcDetails receives the same
    ''' collection as docRigBindingSource. Calling Reload through either name of a pair acts on one
    ''' object.
    ''' </summary>
    Private formSession As DevExpress.Xpo.Session
    Private sessionDocument As DevExpress.Xpo.Session
    Private XpoCollectionBindingSource As DevExpress.Xpo.XPCollection
    Private tmpDocBindingSource As DevExpress.Xpo.XPCollection
    Private docRigBindingSource As DevExpress.Xpo.XPCollection
    Private xpcDetails As DevExpress.Xpo.XPCollection
    ''' <summary>
    ''' Each pair of names on these lines is set by JoinControls to one shared editor. SaveDocument
    ''' reads the English names, so rebinding only one name of a pair makes the two names point at
    ''' different controls.
    ''' </summary>
    Private txtRagSocCliente, txtCompanyName, txtIndirizzoCliente, txtAddress, txtPIvaCliente, txtVatNumber, txtCFiscaleCliente, txtTaxCode As DevExpress.XtraEditors.TextEdit
    Private txtCAPCliente, txtPostalCode, txtCittaCliente, txtCity, txtProvCliente, cboProvince, txtEmailCliente, txtEmail As DevExpress.XtraEditors.TextEdit
    Private txtNumDoc, txtNoteCliente, txtNoteInterne, txtDestAlternativa, txtDelivery, txtScontoPercentuale As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' txtImportoDoc through txtTotal and the three cboDelivery fields are new TextEdits that
    ''' NewEdit creates and adds to the layout. The cbo prefix does not make them combo boxes.
    ''' </summary>
    Private txtImportoDoc, txtDocumentoTotale, txtDestCAP, txtDestLocalita, txtDestProv, txtDeliveryNotes, txtTotal As DevExpress.XtraEditors.TextEdit
    Private cboDeliveryCity, cboDeliveryPostalCode, cboDeliveryProvince As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Because these are WithEvents, assigning them in JoinControls is what attaches UpdateTotal
    ''' through its Handles clause. A control assigned later is hooked the same way, and the one it
    ''' replaces is unhooked.
    ''' </summary>
    Private WithEvents txtAmount, txtExtra As DevExpress.XtraEditors.TextEdit
    Private txtCodNazione, lkeCountry As DevExpress.XtraEditors.LookUpEdit
    Private txtDataDoc As DevExpress.XtraEditors.DateEdit
    Private txtStato, cboQuoteStatus As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Assigning btn_editDocument in JoinControls attaches EditDocumentClick through its Handles
    ''' clause. The other three names reach existing buttons on the form.
    ''' </summary>
    Private WithEvents btn_save, btn_saveOnCash, btn_saveAndPrint, btn_editDocument As DevExpress.XtraEditors.SimpleButton
    ' Name and description of the counter of saved quotes.
    Private Const baseTable As String = "savedDocTes"
    Private Const baseKey As String = "PREVENTIVO"

    ''' <summary>Joins the names the code uses to the designer's controls and adds the quote's own fields.</summary>
    Private Sub JoinControls()
        formSession = Session1
        sessionDocument = Session1
        XpoCollectionBindingSource = xpc3
        ' The two new collections are built with loading turned off, so creating them runs no
        ' query. Both live in Session1 alongside the objects the form already shows.
        tmpDocBindingSource = New DevExpress.Xpo.XPCollection(Session1, GetType(tmp.tmpDoc), False)
        docRigBindingSource = New DevExpress.Xpo.XPCollection(Session1, GetType(CALTEVEX.COM.dati.savedDocRig), False)
        xpcDetails = docRigBindingSource
        ' Text typed into txtnomecliente is what SaveDocument stores as the company name, because
        ' both names on this line point at that editor.
        txtRagSocCliente = txtnomecliente : txtCompanyName = txtnomecliente
        txtIndirizzoCliente = InternalNoteEdit : txtAddress = InternalNoteEdit
        txtPIvaCliente = txtpiva : txtVatNumber = txtpiva
        txtCFiscaleCliente = DocNumberEdit : txtTaxCode = DocNumberEdit
        txtCAPCliente = txtcap : txtPostalCode = txtcap
        txtCittaCliente = txtcitta : txtCity = txtcitta
        txtProvCliente = txtprovincia : cboProvince = txtprovincia
        txtEmailCliente = txtmail : txtEmail = txtmail
        ' SaveDocument passes lkeCountry's EditValue to GetObjectByKey for a nazione, so this
        ' lookup's edit value must be that object's key.
        txtCodNazione = rlunazione : lkeCountry = rlunazione
        txtDataDoc = DateEdit
        txtNumDoc = txtnumerodoc
        txtNoteCliente = txtnote : txtNoteInterne = txtnote2
        ' When this editor is empty or only whitespace, SaveDocument ignores all the delivery
        ' editors and stores a fixed destination text instead.
        txtDestAlternativa = NoteEdit : txtDelivery = NoteEdit
        txtScontoPercentuale = txtsconto1
        ' btnok becomes the save-on-cash button and btnvisuali the save-and-print button, while
        ' btnsalva keeps the plain save role.
        btn_save = btnsalva : btn_saveOnCash = btnok : btn_saveAndPrint = btnvisuali
        ' The added editors stack in one column, each 30 pixels below the previous one. For
        ' example, txtImportoDoc sits at y 0, txtDestCAP at 60 and txtTotal at 330.
        txtImportoDoc = NewEdit("txtImportoDoc", 0) : txtDocumentoTotale = NewEdit("txtDocumentoTotale", 30)
        txtDestCAP = NewEdit("txtDestCAP", 60) : txtDestLocalita = NewEdit("txtDestLocalita", 90) : txtDestProv = NewEdit("txtDestProv", 120)
        txtDeliveryNotes = NewEdit("txtDeliveryNotes", 150) : cboDeliveryPostalCode = NewEdit("cboDeliveryPostalCode", 180)
        cboDeliveryCity = NewEdit("cboDeliveryCity", 210) : cboDeliveryProvince = NewEdit("cboDeliveryProvince", 240)
        ' UpdateTotal writes txtTotal whenever txtAmount or txtExtra changes, so all three must be
        ' assigned before either value is edited.
        txtAmount = NewEdit("txtAmount", 270) : txtExtra = NewEdit("txtExtra", 300) : txtTotal = NewEdit("txtTotal", 330)
        txtStato = New DevExpress.XtraEditors.ComboBoxEdit() With {.Name = "txtStato"}
        ' EditDocumentClick sets SelectedIndex from statoPreventivo. Status values 0 to 2
        ' therefore select the item whose text is the same number, and the item order here must
        ' not change.
        txtStato.Properties.Items.AddRange({"0", "1", "2"})
        cboQuoteStatus = txtStato
        ' The status combo and the document button continue the same column at y 360 and 390,
        ' below txtTotal.
        AddItem(txtStato, "txtStato", 360)
        btn_editDocument = New DevExpress.XtraEditors.SimpleButton() With {.Text = "Documento"}
        ' The item's caption is left empty, so the button shows only its own text.
        AddItem(btn_editDocument, "", 390)
    End Sub

    Private Function NewEdit(ByVal name As String, ByVal y As Integer) As DevExpress.XtraEditors.TextEdit
        ' Assigning to the function name sets the return value, so the editor placed in the layout
        ' is the same instance stored in the alias.
        NewEdit = New DevExpress.XtraEditors.TextEdit() With {.Name = name}
        AddItem(NewEdit, name, y)
    End Function

    Private Sub AddItem(ByVal c As Control, ByVal text As String, ByVal y As Integer)
        ' Every added item is 300 by 28 pixels at x 700 in the layout root. With the 30-pixel step
        ' between y values, this leaves a 2-pixel gap between rows.
        LayoutControl1.Root.Items.Add(New DevExpress.XtraLayout.LayoutControlItem() With {.Control = c, .Text = text, .Location = New Point(700, y), .Size = New Size(300, 28)})
    End Sub

End Class
