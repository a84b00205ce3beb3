' On load, the dialog switches off each toggle whose tag matches a permission field name from
' _context, then collapses its layout groups. On confirm, it turns each switched-off, tagged
' toggle into a ModuleMessage, so whatever stays off is reported. GetExcludedEntries then returns
' the list built by the last confirm. A separate exception type carries a message resolved from
' resources.
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class ExclusionDialog
    Inherits MainForm

    ''' <summary>
    ''' These Friend accessors expose the designer-held layout control and groups to the rest of
    ''' this partial class and the assembly.
    ''' </summary>
    Friend Function GetLayoutControl() As DevExpress.XtraLayout.LayoutControl
        Return LayoutControl
    End Function

    Friend Function GetLayoutGroup03() As DevExpress.XtraLayout.LayoutControlGroup
        Return LayoutGroup03
    End Function

    Friend Function GetLayoutGroup04() As DevExpress.XtraLayout.LayoutControlGroup
        Return LayoutGroup04
    End Function

    Friend Function GetLayoutGroup05() As DevExpress.XtraLayout.LayoutControlGroup
        Return LayoutGroup05
    End Function

    Friend WithEvents LayoutItem38 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem39 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToggleSwitch38 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch39 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch40 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch41 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch42 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutGroup6 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem40 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem41 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem42 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem43 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem44 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SecondaryLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem45 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem46 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToggleSwitch43 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutItem47 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToggleSwitch44 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents ToggleSwitch45 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutItem48 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutItem49 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToggleSwitch46 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToggleSwitch47 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutItem51 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToggleSwitch48 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutItem52 As DevExpress.XtraLayout.LayoutControlItem

#Region "Default"
    ''' <summary>
    ''' This runs on Load, before the user sees the form. Each record's field name is compared with
    ''' the control tags. A toggle is switched off only when exactly one control carries that tag,
    ''' so a name with no matching control, or with duplicates, leaves every toggle as it was.
    ''' </summary>
    Private Sub ResetToggles(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim records = _context.GetPermissions()
        For Each record In records
            Dim matches = From c As Control In GetLayoutControl().Controls
                          Where c.Tag = record.GetFieldName()
            If matches.Count = 1 Then DirectCast(matches(0), ToggleSwitch).IsOn = False
        Next
        ' Collapsing these five groups opens the dialog compact, whatever expanded state the
        ' designer saved.
        GetLayoutGroup04().Expanded = False
        GetLayoutGroup03().Expanded = False
        GetLayoutGroup05().Expanded = False
        Me.FirstGroup.Expanded = False
        Me.SecondGroup.Expanded = False
    End Sub
#End Region
#Region "Pulsanti"
    ''' <summary>
    ''' Each click rebuilds the list from scratch, so an earlier confirm leaves no stale entries
    ''' behind.
    ''' </summary>
    Private Sub HandleConfirm(ByVal sender As Object, ByVal e As EventArgs) Handles ConfirmButton.Click
        _entries = New List(Of ModuleMessage)

        ' Only the controls in this collection are walked, and the type test skips anything that
        ' is not a toggle.
        For Each dasZeigenBagType In GetLayoutControl().Controls
            If TypeOf dasZeigenBagType Is ToggleSwitch Then
                Dim t As ToggleSwitch = DirectCast(dasZeigenBagType, ToggleSwitch)
                ' A toggle counts as excluded when it is off and has a non-blank tag. The tag is
                ' the key passed to LabelCatalog for the category and the label. For example, an
                ' off toggle tagged with a field name yields one entry holding that name, its
                ' resolved category and its mapped label.
                If Not t.IsOn AndAlso Not String.IsNullOrWhiteSpace(t.Tag) Then
                    _entries.Add(New ModuleMessage(t.Tag, LabelCatalog.ResolveCategory(t.Tag), LabelCatalog.MapLabel(t.Tag)))
                End If
            End If
        Next
        ' Setting DialogResult closes a modally shown form with OK, after which the caller can
        ' read GetExcludedEntries.
        Me.DialogResult = DialogResult.OK
    End Sub
#End Region
    ''' <summary>
    ''' This hands back the same list instance, not a copy, so changes the caller makes are visible
    ''' through this field.
    ''' </summary>
    Public Function GetExcludedEntries() As List(Of ModuleMessage)
        Return _entries
    End Function

End Class

''' <summary>
''' The exception's message is looked up through ResourceStringResolver by a fixed numeric key each
''' time one is constructed.
''' </summary>
Public NotInheritable Class ExclusionDialogHost
    Inherits AppException2
    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358633179))
    End Sub
End Class
