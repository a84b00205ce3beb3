' Edit windows whose editors are bound by plain names: a value typed in them reaches the record's field and is saved.
Public Class EditWindowFieldsTests

    ' As the user does: the value is typed, then the editor is left.
    Friend Shared Sub Typed(editor As DevExpress.XtraEditors.BaseEdit, value As Object)
        editor.EditValue = value
        editor.DoValidate()
    End Sub

    Private Shared Function SavedOne(Of T As BASE_ALL)(edit As ToolbarForm, uow As UnitOfWork) As T
        edit.ConfirmDialog()
        Assert.Equal(System.Windows.Forms.DialogResult.OK, edit.DialogResult)
        uow.CommitChanges()
        Using check As New UnitOfWork()
            Return Assert.Single(New XPCollection(Of T)(check))
        End Using
    End Function

    ' Department create: the code and the default tick typed in the window are the department number and flag the list shows.
    <Fact>
    Public Sub DepartmentFormSavesTypedCodeAndDefaultFlag()
        UseFreshStore()
        Using uow As New UnitOfWork(), edit As New DepartmentForm(New Dipartimenti(uow), Nothing)
            edit.Show()
            Typed(edit.NameEdit, "7")
            Typed(edit.ActiveCheck, True)
            Dim saved = SavedOne(Of Dipartimenti)(edit, uow)
            Assert.Equal(7, saved.idDipartimento)
            Assert.True(saved.isDefault)
        End Using
    End Sub

    ' Carrier create: the phone and e-mail typed in the carrier window are saved with the carrier.
    <Fact>
    Public Sub VettoreEditFormSavesTypedPhoneAndEmail()
        UseFreshStore()
        Using uow As New UnitOfWork(), edit As New VettoreEditForm(New vettore(uow), Nothing)
            edit.Show()
            Typed(edit.DescriptionEdit, "Rapido")
            Typed(edit.TaxCodeEdit, "0612345")
            Typed(edit.CityEdit, "info@rapido.it")
            Dim saved = SavedOne(Of vettore)(edit, uow)
            Assert.Equal("0612345", saved.telefono)
            Assert.Equal("info@rapido.it", saved.email)
        End Using
    End Sub

    ' Message template create: the name, kind and text typed in the template window are saved.
    <Fact>
    Public Sub TemplateEditFormSavesTypedNameKindAndText()
        UseFreshStore()
        Using uow As New UnitOfWork(), edit As New TemplateEditForm(New msgTemplate(uow), Nothing)
            edit.Show()
            Typed(edit.TitleEdit, "Promemoria")
            Typed(edit.cbType, "sms")
            Typed(edit.ContentMemo, "Il suo ordine è pronto")
            Dim saved = SavedOne(Of msgTemplate)(edit, uow)
            Assert.Equal("Promemoria", saved.name)
            Assert.Equal("sms", saved.type)
            Assert.Equal("Il suo ordine è pronto", saved.text)
        End Using
    End Sub

    ' VAT code create: the nature picked from the window's list is the nature the electronic invoice writes for the code.
    <Fact>
    Public Sub VatCodeEditFormSavesThePickedNature()
        UseFreshStore()
        Using uow As New UnitOfWork(), edit As New VatCodeEditForm(New codiciIVA(uow), Nothing)
            edit.Show()
            Typed(edit.CaptionEdit, "Esente")
            edit.GroupLookUp.ItemIndex = 2
            edit.GroupLookUp.DoValidate()
            Dim saved = SavedOne(Of codiciIVA)(edit, uow)
            Assert.Equal(2, saved.natura)
        End Using
    End Sub

    ' Repair lab create (labs list, or a new lab typed in the repair card): the contact typed in the lab window is saved with the lab.
    <Fact>
    Public Sub RepairLabFormSavesTypedContact()
        UseFreshStore()
        Using uow As New UnitOfWork(), edit As New RepairLabForm(New riparazioneLaboratorio(uow), Nothing)
            edit.Show()
            Typed(edit.TextNominativo, "Mario Rossi")
            Typed(edit.TextEmail, "lab@example.it")
            Typed(edit.TextTelefono, "06123")
            Dim saved = SavedOne(Of riparazioneLaboratorio)(edit, uow)
            Assert.Equal({"Mario Rossi", "lab@example.it", "06123"}, {saved.nominativo, saved.email, saved.telefono})
        End Using
    End Sub

End Class
