' Shows cash denominations as clickable tiles, with banknotes in one tile control sorted by
' ascending value and coins in another sorted by descending value. Tiles are built once, either on
' Load at runtime or on the first GetItemCount call, and a flag stops a second build. Each tile
' keeps its record's Guid in its Tag, so a click raises ItemSelected with that Guid. A counter
' records how many tiles have been added.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati

Public NotInheritable Class CashTilesControl
    Inherits XtraUserControl

    ''' <summary>
    ''' Goes up by one for each tile built. SetItemCount can overwrite it at any time.
    ''' </summary>
    Private numero_item As Integer

    Public Delegate Sub ItemSelectedHandler(ByVal gid As System.Guid)

    ''' <summary>
    ''' handler evento seleziona gid TILE
    ''' </summary>
    ''' <remarks></remarks>
    Public Event ItemSelected As ItemSelectedHandler

    ''' <summary>
    ''' quando vale TRUE AGGIUNGI ha effettuato tutte le operazioni iniziali
    ''' </summary>
    ''' <remarks></remarks>
    Private operazioni_iniziali_finite As Boolean

    Public Sub New()
        InitializeComponent()
        operazioni_iniziali_finite = False
    End Sub

    Private Sub carica_groups_items()

        ' Load and GetItemCount can both start the build, so this guard stops the groups and the
        ' count from being added twice.
        If operazioni_iniziali_finite Then Exit Sub

        Dim tgrp_banconote As New TileGroup
        Dim tgrp_monete As New TileGroup

        ' The session is disposed once both groups are filled. The tiles keep only the values read
        ' from the records while it was open.
        Using Z As New DevExpress.Xpo.Session
            Using cm0 As XPCollection(Of contante) = New XPCollection(Of contante)(Z, DevExpress.Data.Filtering.CriteriaOperator.Parse("Tipo=?", MoneyDefinitions.MoneyKind.BANCONOTA))
                cm0.Sorting.Add(New DevExpress.Xpo.SortProperty("Valore", DevExpress.Xpo.DB.SortingDirection.Ascending))
                riempi_tgrp_contanti(tgrp_banconote, cm0)
            End Using
            Using cm1 As XPCollection(Of contante) = New XPCollection(Of contante)(Z, DevExpress.Data.Filtering.CriteriaOperator.Parse("Tipo=?", MoneyDefinitions.MoneyKind.MONETA))
                cm1.Sorting.Add(New DevExpress.Xpo.SortProperty("Valore", DevExpress.Xpo.DB.SortingDirection.Descending))
                riempi_tgrp_contanti(tgrp_monete, cm1)
            End Using
        End Using

        BanknotesTiles.Groups.Add(tgrp_banconote)
        CoinsTiles.Groups.Add(tgrp_monete)

        operazioni_iniziali_finite = True

    End Sub

    Private Sub riempi_tgrp_contanti(ByVal tgrp As TileGroup, ByVal cm0 As XPCollection(Of contante))

        ' An empty collection adds an empty group and leaves the count unchanged.
        For Each cont As contante In cm0
            Dim ti0 As New TileItem

            Dim el_nome As New TileItemElement
            el_nome.Text = cont.descrizione
            el_nome.TextAlignment = TileItemContentAlignment.TopCenter
            el_nome.Appearance.Normal.FontSizeDelta = 2
            el_nome.Appearance.Normal.FontStyleDelta = Drawing.FontStyle.Bold

            Dim el_valore As New TileItemElement
            ' A value of 5 shows as "5.00", using the current culture's decimal separator.
            el_valore.Text = cont.Valore.ToString("0.00")
            el_valore.TextAlignment = TileItemContentAlignment.BottomCenter

            Dim el_img As New TileItemElement
            el_img.Text = String.Empty
            el_img.Image = cont.immagine
            el_img.ImageAlignment = TileItemContentAlignment.MiddleCenter
            el_img.ImageScaleMode = TileItemImageScaleMode.ZoomOutside

            ti0.Elements.Add(el_nome)
            ti0.Elements.Add(el_valore)
            ti0.Elements.Add(el_img)

            AddHandler ti0.ItemClick, AddressOf tile_ItemClick
            ' tile_ItemClick reads this Tag back and casts it to a Guid, so it must always hold a
            ' Guid.
            ti0.Tag = cont.gid

            tgrp.Items.Add(ti0)

            ' incrementa il numero item
            numero_item += 1

        Next
    End Sub

    Private Sub tile_ItemClick(ByVal sender As Object, ByVal e As TileItemEventArgs)
        RaiseEvent ItemSelected(CType(CType(sender, TileItem).Tag, System.Guid))
    End Sub

    Private Sub WucHand(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Skips loading in the designer, where no database query should run.
        If DesignMode Then Exit Sub

        carica_groups_items()

    End Sub

    Public Function GetItemCount() As Integer
        ' testa se ha già caricato le cartelle altrimenti lo preme lui
        If Not operazioni_iniziali_finite Then
            carica_groups_items()
        End If

        Return numero_item
    End Function

    ''' <summary>
    ''' If this is called before the build, the build adds its tiles on top of the number set here.
    ''' </summary>
    Public Sub SetItemCount(ByVal num As Integer)
        numero_item = num
    End Sub

End Class
