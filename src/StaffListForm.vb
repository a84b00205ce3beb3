' Lists staff records in a DevExpress grid bound to StaffCollection and sends the top panel's
' buttons to add, edit, delete, print, filter and layout actions. The constructor reads the
' license status once and derives bCanAddRow, which later controls the Add button and whether a
' filter is applied. Layout saving repeats the license check when the customization form closes.
' Add and Edit open StaffEditForm with SaveStaff as its save callback; SaveStaff commits through
' the shared myUow field, which Edit fills beforehand and SaveStaff disposes and clears in its
' Finally. Edits made directly in the grid are saved row by row as they happen.
Option Strict On

Imports System.ComponentModel
Imports dd = DevExpress.Data
Imports gv = DevExpress.XtraGrid.Views

Public NotInheritable Class StaffListForm

#Region ""
    Dim currentLicense As LicenseStatus = LicenseStatus.Unlicensed
    ''' <summary>
    ''' Starts True and stays True when IsStateAllowed rejects the license; it becomes False only
    ''' when the state is allowed and IsClockExpired returns False. While it is True, Add is
    ''' disabled and edited filters are refused.
    ''' </summary>
    Dim bCanAddRow As Boolean = True
    ''' <summary>
    ''' Unit of work shared between TopPanel_Edit and SaveStaff; it is Nothing between operations.
    ''' </summary>
    Dim myUow As DevExpress.Xpo.UnitOfWork = Nothing
    Private Const myname As String = NameOf(StaffListForm)
    ''' <summary>
    ''' Text form of Guid.Empty. Rows whose gid matches it cannot be deleted, and their role cell
    ''' cannot be edited.
    ''' </summary>
    Private Shared ReadOnly DELETED_ZERO_ID As String = Guid.Empty.ToString()

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me._layoutKey = "StaffList"
        Me.TopPanel.BindGridClient(Me.GridControl)

        Dim iVersione As LicenseStatus = LicenseStatus.Unlicensed
        ' Any exception from the license call is treated as Unlicensed.
        Try
            iVersione = LicenseService.eao(20UI, 14UI, True, False)
        Catch
            iVersione = LicenseStatus.Unlicensed
        End Try
        currentLicense = iVersione

        If AppPaths.IsStateAllowed(iVersione) Then
            If AppPaths.IsClockExpired() Then
                bCanAddRow = True
            Else
                bCanAddRow = False
            End If
        End If
        Me.ConfigureGridView(Me.GridView, bCanAddRow)

        If bCanAddRow = True Then
            Me.TopPanel.SetFirstButtonEnabled(False)
        End If

    End Sub

#End Region

    Protected Friend Overrides Sub onActivate()
        ' Clearing the identity map makes Reload read current rows from the store instead of
        ' reusing cached objects.
        Me.DataSession.DropIdentityMap()
        Me.StaffCollection.Reload()
        If Startup.GetCurrentOperator() Is Nothing = False Then
            If LabelCatalog.LoadFlag() Then
                ' Operators who are not system administrators see every row except the one whose
                ' gid equals their owner id, and they lose the check, Add and seventh buttons.
                If Startup.GetCurrentOperator().GetRole() <> LabelCatalog.UserRole.AMMINISTRAZIONE_SISTEMA Then
                    Me.StaffCollection.Filter = dd.Filtering.CriteriaOperator.Parse("gid <> ?", Startup.GetCurrentOperator().GetOwnerId())
                    Me.TopPanel.SetCheckButtonEnabled(False)
                    Me.TopPanel.SetFirstButtonEnabled(False)
                    Me.TopPanel.SetSeventhButtonEnabled(False)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Save callback handed to StaffEditForm; OperOk reports success back to the caller. A record
    ''' with an empty gid is treated as new: it gets a fresh key and a creation time. If the commit
    ''' fails, the key is reset to Guid.Empty so that a retry is again treated as new.
    ''' </summary>
    Friend Sub SaveStaff(ByRef objToEdit As CALTEVEX.COM.dati.BASE_ALL, ByRef OperOk As Boolean)
        Dim AddNew As Boolean
        OperOk = False
        ' When called from TopPanel_Edit, myUow already holds the unit of work that loaded
        ' objToEdit; otherwise a nested unit of work of the collection's session is opened.
        ' Because the Finally clears myUow, a second save in the same dialog takes this nested
        ' path.
        If myUow Is Nothing Then
            myUow = Me.StaffCollection.Session.BeginNestedUnitOfWork()
        End If
        Try
            If objToEdit.gid = Guid.Empty Then
                objToEdit.gid = Guid.NewGuid
                objToEdit.dataCreazione = DateTime.Now
                AddNew = True
            End If
            Dim s As CALTEVEX.COM.dati.staff = CType(objToEdit, CALTEVEX.COM.dati.staff)
            objToEdit.dataUltimaModifica = DateTime.Now
            objToEdit.Save()
            myUow.CommitChanges()
            OperOk = True
            Try
                ' New records whose ruolo equals 2 get permission records built from a stored
                ' Base64 resource. A failure here returns silently with OperOk already True, and
                ' the Finally still disposes myUow.
                If AddNew = True AndAlso s.ruolo = 2 Then
                    PermissionStore.SaveRecordsFor(PermissionStore.FromBase64(ImageResources.aafs), s)
                End If
            Catch ey As Exception
                Return
            End Try
        Catch erre As Exception
            'ripongo la gid a guid.empty
            If AddNew = True Then objToEdit.gid = Guid.Empty
            OperOk = False
            Dim reporter As New ErrorReporter("Problemi durante il salvataggio", erre, myname)
            reporter.ShowErrorDialog(True)

        Finally
            myUow.Dispose()
            myUow = Nothing
        End Try
    End Sub

    Private Sub TopPanel_Add() Handles TopPanel.FirstButtonClicked
        ' The object lives in DataSession, not in myUow, so SaveStaff commits it through a nested
        ' unit of work.
        Dim mySelectedObj As New CALTEVEX.COM.dati.staff(Me.DataSession)

        Using ef As New StaffEditForm(mySelectedObj, AddressOf SaveStaff)
            If (ef.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Try
                    ' After the dialog succeeds, the object is saved again in DataSession, added
                    ' to the collection, and the list is reloaded.
                    mySelectedObj.Save()
                    Me.StaffCollection.Add(mySelectedObj)
                    Me.StaffCollection.Reload()

                Catch erre As Exception
                    Dim err As New ErrorReporter("Problemi durante il salvataggio", erre, myname)
                    err.ShowErrorDialog(True)
                End Try


            End If
        End Using
    End Sub

    Private Sub TopPanel_Edit() Handles TopPanel.ThirdButtonClicked
        Dim mySelObj As CALTEVEX.COM.dati.staff = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.staff)(Me.GridView)
        Dim mySelectedObj As CALTEVEX.COM.dati.staff
        If mySelObj Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Selezionare un dato da modificare.", "Selezionare un dato da modificare.", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return
        End If


        ' The row is loaded again into a fresh unit of work, so edits made in the dialog stay
        ' separate from the grid's objects until SaveStaff commits them.
        myUow = New DevExpress.Xpo.UnitOfWork()
        mySelectedObj = myUow.GetObjectByKey(Of CALTEVEX.COM.dati.staff)(mySelObj.gid)

        Using ef As New StaffEditForm(mySelectedObj, AddressOf SaveStaff)
            If (ef.ShowDialog = Windows.Forms.DialogResult.OK) Then
                Try
                    Me.StaffCollection.Reload()

                Catch erre As Exception
                    Dim err As New ErrorReporter("Problemi durante il salvataggio", erre, myname)
                    err.ShowErrorDialog(True)
                End Try
            End If
        End Using
        ' SaveStaff normally disposes and clears myUow; this covers a cancelled dialog in which
        ' SaveStaff never ran.
        If myUow IsNot Nothing Then
            myUow.Dispose()
            myUow = Nothing
        End If
    End Sub

    Private Sub TopPanel_Delete() Handles TopPanel.FourthButtonClicked
        Dim mySelObj As CALTEVEX.COM.dati.staff = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.staff)(Me.GridView)
        If mySelObj Is Nothing = False Then
            If mySelObj.gid = New Guid(DELETED_ZERO_ID) Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Impossibile eliminare questa riga", "Impossibile eliminare questa riga", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return
            End If
            ' Delete acts on the grid's own session object, then Reload refreshes the list.
            If MessageBox.Show(String.Format("Confermi di voler eliminare lo STAFF  '{0}' ?", mySelObj.descrizione), "Cancellare?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    mySelObj.Delete()
                    Me.StaffCollection.Reload()
                Catch erre As Exception
                    Dim er As New ErrorReporter("Problemi durante il salvataggio", erre, myname)
                    er.ShowErrorDialog(True)
                End Try
            End If
        End If

    End Sub

    Private Sub TopPanel_Print() Handles TopPanel.FlyoutReset
        If Me.GridControl.IsPrintingAvailable Then
            Me.GridControl.ShowRibbonPrintPreview()
        End If
    End Sub
    Private Sub TopPanel_Filter() Handles TopPanel.FlyoutConfirmed
        Dim rs As New FilterDialog
        Try
            rs.SetGridControl(Me.GridControl)

            ' The dialog starts from the grid's current filter; the edited criteria are applied
            ' only when bCanAddRow is False.
            rs.GetFilterControl().FilterCriteria = Me.GridView.ActiveFilterCriteria
            If rs.ShowDialog(Startup.GetMainForm()) = Windows.Forms.DialogResult.OK Then
                If bCanAddRow = True Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Impossibile filtrare: è necessario installare una licenza", "Prodotto non licenziato", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Else
                    Me.GridView.ActiveFilterCriteria = rs.GetFilterControl().FilterCriteria
                End If
            End If
        Finally
            rs.Dispose()
        End Try
    End Sub
    Private Sub TopPanel_ReadOnlyChanged(value As Boolean) Handles TopPanel.CheckedChanged
        Me.GridView.OptionsBehavior.ReadOnly = value
    End Sub

    ''' <summary>
    ''' Runs when the customization form closes. The layout is saved to the registry only when
    ''' IsStateAllowed accepts the license and IsClockExpired returns False. In both refusal cases
    ''' the method returns before RemoveHandler, so the handler stays attached and the check repeats
    ''' on the next close.
    ''' </summary>
    Private Sub OnCustomizationClosed(sender As Object, e As EventArgs)
        Dim iVersione As LicenseStatus = LicenseStatus.Unlicensed
        Try
            iVersione = LicenseService.eao(20UI, 14UI, True, False)
        Catch
        End Try

        If AppPaths.IsStateAllowed(iVersione) Then
            If AppPaths.IsClockExpired() Then
                Windows.Forms.MessageBox.Show("Modifica non disponibile: funzionalità bloccata.", "Funzionalità bloccata", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            Else
                Me.GridView.SaveLayoutToRegistry(AppPaths.BuildTitle(Me._layoutKey))
            End If
        Else
            Windows.Forms.MessageBox.Show("Funzionalità disponibile in versione FULL.", "Funzionalità bloccata", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf Me.OnCustomizationClosed
    End Sub

    Private Sub TopPanel_Settings() Handles TopPanel.FlyoutCancelled
        Me.GridView.ShowCustomization()
        ' Removing first keeps a single subscription when Settings is clicked repeatedly; removing
        ' a handler that is not attached does nothing.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf Me.OnCustomizationClosed
        AddHandler Me.GridView.HideCustomizationForm, AddressOf Me.OnCustomizationClosed
    End Sub

    ''' <summary>
    ''' Edits made directly in the grid are saved at once with a fresh modification time.
    ''' </summary>
    Private Sub rowUpdated(sender As Object, e As gv.Base.RowObjectEventArgs) Handles GridView.RowUpdated
        Dim xt As CALTEVEX.COM.dati.staff = DirectCast(e.Row, CALTEVEX.COM.dati.staff)
        xt.dataUltimaModifica = DateTime.Now
        xt.Save()
    End Sub

    Private Sub GridView_ShowingEditor(sender As Object, e As CancelEventArgs) Handles GridView.ShowingEditor

        If Me.GridView.FocusedColumn.Name = Me.RoleColumn.Name Then
            Dim myobj As CALTEVEX.COM.dati.staff = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.staff)(Me.GridView)
            If (myobj.gid.ToString = DELETED_ZERO_ID) Then
                e.Cancel = True
            End If
        ElseIf Me.GridView.FocusedColumn.Name = Me.PasswordColumn.Name Then
            ' With the grid editable, the inline password editor is cancelled and a dialog is used
            ' instead, so the field receives the ComputeTextHash result of the typed text rather
            ' than direct cell input. When the grid is read-only, this branch does nothing.
            If Me.GridView.OptionsBehavior.ReadOnly = False Then
                e.Cancel = True
                Using frEdit As New PasswordDialog
                    Dim myStaff As CALTEVEX.COM.dati.staff
                    Dim res As DialogResult = frEdit.ShowDialog(Me.ParentForm)
                    If res = Windows.Forms.DialogResult.OK Then
                        ' The focused row is read after the modal dialog closes and may be
                        ' Nothing, hence the check below.
                        myStaff = ViewHelpers.GetFocusedRow(Of CALTEVEX.COM.dati.staff)(Me.GridView)
                        If Not myStaff Is Nothing Then
                            myStaff.passWord = CryptoHelper.ComputeTextHash(frEdit.TextEdit1.Text)
                            myStaff.dataUltimaModifica = Date.Now
                            myStaff.Save()
                        End If
                    End If
                End Using
            End If

        End If

    End Sub

End Class
