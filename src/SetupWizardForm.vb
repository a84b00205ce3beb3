' A wizard form whose layout groups, items, spacers and spin and text editors are held in the
' fields below, for the designer code to build and arrange. The constructor builds the controls
' first and then selects the first locale entry. Dispose releases the component container together
' with the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SetupWizardForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Private _finishLayout As DevExpress.XtraLayout.LayoutControl
    Private _finishRootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _finishTitleItem As DevExpress.XtraLayout.LayoutControlItem
    Private _finishNoteItem As DevExpress.XtraLayout.LayoutControlItem
    Private _finishSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Private _finishCountSpin As DevExpress.XtraEditors.SpinEdit
    Private _countSpinEdit As DevExpress.XtraEditors.SpinEdit
    Private _finishPathEdit As DevExpress.XtraEditors.TextEdit
    Private _fileGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _fileItem As DevExpress.XtraLayout.LayoutControlItem
    Private _finishSizeItem As DevExpress.XtraLayout.LayoutControlItem
    Private _finishSubGroup As DevExpress.XtraLayout.LayoutControlGroup
    Private _finishPathItem As DevExpress.XtraLayout.LayoutControlItem
    Private _finishSpacer2Item As DevExpress.XtraLayout.EmptySpaceItem

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' This must come after InitializeComponent, because the controls exist only once it has
        ' run.
        GetLocaleCombo().SelectedIndex = 0
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is freed only on an explicit dispose; if it is Nothing there is nothing to
        ' release.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are freed even when no
        ' container exists.
        MyBase.Dispose(disposing)
    End Sub

End Class
