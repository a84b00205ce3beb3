' Adds input checks and small UI reactions to ColumnSetupForm, which derives from MainForm, and
' declares its DevExpress layout, editor and XPO collection fields. On load the form expands
' NavGroup1, and UpdateQuantityEnabled ties whether Spin1 is enabled to the value chosen in
' ImageCombo2. ValidateInput runs its rules in a fixed order and stops at the first one that
' fails. It shows a message box, moves focus to the editor at fault where there is one, and
' returns False. It returns True only when no rule fires.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ColumnSetupForm
    Inherits MainForm

    ''' <summary>
    ''' WithEvents lets these controls be used in Handles clauses, so their events can be bound by
    ''' declaration rather than by AddHandler.
    ''' </summary>
    Friend WithEvents resultGroupA As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents detailsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents headerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents footerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents buttonRowItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents emptySpaceSecond As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents buttonThird As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents categoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents filterGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents filterItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents filterLookUpItem As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' XPO collections like this one load persistent objects and can serve as the data source of a
    ''' lookup editor.
    ''' </summary>
    Friend WithEvents categoryCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents comboThird As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents resultItemF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents detailLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents checkSeventh As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents detailGroupA As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents emptySpaceThird As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents actionsGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents detailItemA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents buttonFifth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents buttonSixth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents quantitySpinEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents customerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents customerCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents detailGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents detailItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents detailItemD As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents detailGroupD As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents detailItemE As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents detailItemF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents buttonSeventh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents detailItemG As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents emptySpaceFourth As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents productCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents supplierCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents orderCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents lookUpFourth As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents footerGroupA As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents footerItemA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents browseItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents buttonNinth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents closeGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents closeItem As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' Handles MyBase.Load runs this once when the form loads, before the user can act.
    ''' </summary>
    Private Sub ExpandSummaryGroup(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NavGroup1.Expanded = True
    End Sub

    Private Sub UpdateQuantityEnabled(ByVal sender As Object, ByVal e As System.EventArgs)
        ' CShort turns the editor's Object value into a number, so only a positive choice enables
        ' Spin1; for example 2 enables it, while 0 or Nothing (which becomes 0) disables it.
        Spin1.Enabled = CShort(ImageCombo2.EditValue) > 0
    End Sub

    Private Sub HandleEmptyClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Function ValidateInput() As Boolean
        ' `And` does not short-circuit, so all three comparisons are evaluated, and the form is
        ' rejected only when every count is zero; a nonzero value in any one of them lets this
        ' check pass.
        If ImageCombo2.EditValue = 0 And ImageCombo1.EditValue = 0 _
            And SpinEditNumeroResi.EditValue = 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358896784), ResourceStringResolver.GetString(358896833), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        ' A positive ImageCombo2 choice needs a nonzero Spin1 value; returning here keeps the
        ' later checks from showing a second message.
        If ImageCombo2.EditValue > 0 AndAlso Spin1.EditValue = 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358896686), ResourceStringResolver.GetString(358896728), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Spin1.Focus()
            Return False
        End If

        ' The same pairing applies to ImageCombo1 and Spin2, but the outcome depends on Combo1.
        If ImageCombo1.EditValue > 0 AndAlso Spin2.EditValue = 0 Then
            ' With a selection past the first entry, the user is asked instead of blocked;
            ' answering Yes falls through to the remaining checks with Spin2 still zero.
            If Combo1.SelectedIndex > 0 Then
                If XtraMessageBox.Show(ResourceStringResolver.GetString(358896551), ResourceStringResolver.GetString(358896614), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Spin2.Focus()
                    Return False
                End If
            Else
                XtraMessageBox.Show(ResourceStringResolver.GetString(358896605), ResourceStringResolver.GetString(358896502), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Spin2.Focus()
                Return False
            End If
        End If

        ' A positive SpinEditNumeroResi count requires CheckEditSalvagenteResi to hold a nonzero
        ' value, and focus goes to that check box when it does not.
        If SpinEditNumeroResi.EditValue > 0 AndAlso CheckEditSalvagenteResi.EditValue = 0 Then
            XtraMessageBox.Show(ResourceStringResolver.GetString(358896468), ResourceStringResolver.GetString(358896262), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            CheckEditSalvagenteResi.Focus()
            Return False
        End If

        Return True
    End Function
End Class
