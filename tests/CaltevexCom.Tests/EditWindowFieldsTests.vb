' Edit windows whose editors are bound by plain names: a value typed in them reaches the record's field and is saved.
Public Class EditWindowFieldsTests

    ' As the user does: the value is typed, then the editor is left.
    Friend Shared Sub Typed(editor As DevExpress.XtraEditors.BaseEdit, value As Object)
        editor.EditValue = value
        editor.DoValidate()
    End Sub

    ' Opens the window on a new record as its list's New button does, types in it as the user does, confirms it and returns the
    ' record the store then holds.
    Private Shared Function Saved(Of T As BASE_ALL, F As ToolbarForm)(open As Func(Of UnitOfWork, F), typeIn As Action(Of F)) As T
        UseFreshStore()
        Using uow As New UnitOfWork(), edit = open(uow)
            edit.Show()
            typeIn(edit)
            edit.ConfirmDialog()
            Assert.Equal(System.Windows.Forms.DialogResult.OK, edit.DialogResult)
            uow.CommitChanges()
        End Using
        Using check As New UnitOfWork()
            Return Assert.Single(New XPCollection(Of T)(check))
        End Using
    End Function

    ' Department create: the code and the default tick typed in the window are the department number and flag the list shows.
    <Fact>
    Public Sub DepartmentFormSavesTypedCodeAndDefaultFlag()
        Dim dept = Saved(Of Dipartimenti, DepartmentForm)(Function(uow) New DepartmentForm(New Dipartimenti(uow), Nothing),
                                                          Sub(edit)
                                                              Typed(edit.NameEdit, "7")
                                                              Typed(edit.ActiveCheck, True)
                                                          End Sub)
        Assert.Equal(7, dept.idDipartimento)
        Assert.True(dept.isDefault)
    End Sub

    ' Message template create: the name, kind and text typed in the template window are saved.
    <Fact>
    Public Sub TemplateEditFormSavesTypedNameKindAndText()
        Dim template = Saved(Of msgTemplate, TemplateEditForm)(Function(uow) New TemplateEditForm(New msgTemplate(uow), Nothing),
                                                               Sub(edit)
                                                                   Typed(edit.TitleEdit, "Promemoria")
                                                                   Typed(edit.cbType, "sms")
                                                                   Typed(edit.ContentMemo, "Il suo ordine è pronto")
                                                               End Sub)
        Assert.Equal({"Promemoria", "sms", "Il suo ordine è pronto"}, {template.name, template.type, template.text})
    End Sub

    ' VAT code create: the nature picked from the window's list is the nature the electronic invoice writes for the code.
    <Fact>
    Public Sub VatCodeEditFormSavesThePickedNature()
        Dim code = Saved(Of codiciIVA, VatCodeEditForm)(Function(uow) New VatCodeEditForm(New codiciIVA(uow), Nothing),
                                                        Sub(edit)
                                                            Typed(edit.CaptionEdit, "Esente")
                                                            edit.GroupLookUp.ItemIndex = 2
                                                            edit.GroupLookUp.DoValidate()
                                                        End Sub)
        Assert.Equal(2, code.natura)
    End Sub

    ' Repair lab create (labs list, or a new lab typed in the repair card): the contact typed in the lab window is saved with the lab.
    <Fact>
    Public Sub RepairLabFormSavesTypedContact()
        Dim lab = Saved(Of riparazioneLaboratorio, RepairLabForm)(Function(uow) New RepairLabForm(New riparazioneLaboratorio(uow), Nothing),
                                                                  Sub(edit)
                                                                      Typed(edit.TextNominativo, "Mario Rossi")
                                                                      Typed(edit.TextEmail, "lab@example.it")
                                                                      Typed(edit.TextTelefono, "06123")
                                                                  End Sub)
        Assert.Equal({"Mario Rossi", "lab@example.it", "06123"}, {lab.nominativo, lab.email, lab.telefono})
    End Sub

End Class
