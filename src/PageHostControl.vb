Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Classe per i controlli UI figli.
''' </summary>
Public Class PageHostControl
    Implements IActivatable

    Protected Friend _layoutKey As String

    Protected Friend Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    Protected Friend Overridable Sub onActivate() Implements IActivatable.onActivate
        'Qui si possono aggiungere comportamenti all'attivazione della viewuc.
    End Sub
    Protected Friend Function GetTopPanel() As SearchToolbarControl
        Return TopPanel
    End Function
    Protected Friend Function GetDataSession() As DevExpress.Xpo.Session
        Return DataSession
    End Function
    Protected Friend Sub ApplyChanges()
        TopPanel.HideSeventhButtonItem()
    End Sub
    ''' <summary>
    ''' Configura il layout della griglia.
    ''' </summary>
    ''' <param name="grid">Griglia da configurare.</param>
    ''' <param name="usoDictionaryForm">Usato nei dictionary per visualizzare le griglie senza caricare il layout salvato.</param>
    Protected Friend Overridable Sub ConfigureGridView(ByVal grid As GridView, ByVal usoDictionaryForm As Boolean)

        grid.OptionsBehavior.ReadOnly = True

        'Imposta il layout salvato.
        If Not usoDictionaryForm Then
            ' The saved layout is read from the registry under a key built from _layoutKey, so set
            ' _layoutKey before calling this.
            grid.RestoreLayoutFromRegistry(AppPaths.BuildTitle(_layoutKey))

            grid.OptionsFilter.AllowFilterEditor = True
            ' Clear any filter and search text the restored layout brought back, so the grid
            ' always opens unfiltered.
            grid.ActiveFilterCriteria = Nothing
            grid.FindFilterText = String.Empty
        Else
            grid.OptionsFilter.AllowFilterEditor = False
        End If

        'Disattiva colonne nascoste.
        grid.Columns("gid").Visible = False
        ' Hiding alone is not enough: also remove it from the customization and expression editors
        ' so the user cannot bring it back.
        grid.Columns("gid").OptionsColumn.ShowInCustomizationForm = False
        grid.Columns("gid").OptionsColumn.ShowInExpressionEditor = False

        'Disabilita editazione.
        grid.Columns(ResourceStringResolver.GetString(358704922)).OptionsColumn.ReadOnly = True
        grid.Columns(ResourceStringResolver.GetString(358711935)).OptionsColumn.ReadOnly = True
        If Not LicenseManager.HasFeature512() Then
            ' Only this lookup tolerates an absent column; the name lookups above are not guarded.
            Try
                grid.Columns(ResourceStringResolver.GetString(358623917)).Visible = False
                grid.Columns(ResourceStringResolver.GetString(358623917)).OptionsColumn.ShowInCustomizationForm = False
                grid.Columns(ResourceStringResolver.GetString(358623917)).OptionsColumn.ShowInExpressionEditor = False
            Catch ex As Exception

            End Try
        End If


        'Imposta il datadetail.
        grid.OptionsDetail.EnableMasterViewMode = False

        'Wrappa e restringe le righe.
        grid.OptionsView.RowAutoHeight = True

    End Sub

End Class
