''' <summary>
''' Lets the user pick an article in two steps through a DevExpress WindowsUI tile view: category
''' tiles built from XpCollectionForm1, then article tiles from xpdoc_articoli for the chosen
''' category. Clicking a category tile stores its id and description and activates TARTICOLI, whose
''' activation handler rebuilds the article tiles. Clicking an article tile reloads it by Guid from
''' PRIMARY_SESSION, stores its id and gid, and sets DialogResult to OK, so the caller reads the
''' choice through the getters afterwards. The category container's button sets Cancel instead.
''' </summary>
Public NotInheritable Class ArticleSelectionForm

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        xpdoc_articoli.Criteria = ArticleStock.ExcludedOrNotSoldCriteria()
        xpdoc_articoli.Sorting.Add(New DevExpress.Xpo.SortProperty("idMerceologica", DevExpress.Xpo.DB.SortingDirection.Ascending))

        ' Only LICENSE_OK and EXT_SUPPORT_EXPIRED leave the collection unbounded; any other status
        ' caps it at 100 articles.
        Select Case LicenseManager.GetLicenseStatus()
            Case LicenseManager.LicenseStatus.LICENSE_OK, LicenseManager.LicenseStatus.EXT_SUPPORT_EXPIRED
            Case Else
                xpdoc_articoli.TopReturnedObjects = 100
        End Select

        xpdoc_articoli.Reload()
    End Sub

    Private Sub ArticleSelectionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When the category container already holds more than one item, the tiles were built on an
        ' earlier load, and rebuilding would duplicate them.
        If TCATEGORIE.Items.Count > 1 Then Exit Sub

        Dim t0 As New Stopwatch
        t0.Start()
        Dim lists As New List(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile)
        ' Each category becomes a large tile with idMerceologica in Tag and colore as background;
        ' element 0 shows the id and element 1 the description.
        For Each cMG As CALTEVEX.COM.dati.Merceologiche In XpCollectionForm1
            Dim t1 As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
            t1.Properties.IsLarge = DevExpress.Utils.DefaultBoolean.True
            t1.Tag = cMG.idMerceologica
            t1.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True
            t1.Appearances.Normal.Font = New Font("Segoe UI", 10)
            t1.Appearances.Normal.Options.UseFont = True
            t1.Appearances.Normal.BackColor = cMG.colore
            t1.Appearances.Normal.Options.UseBackColor = True

            'aggiungo gli elementi de tile
            Dim t2 As New DevExpress.XtraEditors.TileItemElement
            t2.Text = cMG.idMerceologica.ToString
            t2.Appearance.Normal.FontSizeDelta = 1
            t2.Appearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
            t2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft

            t1.Elements.Add(t2)

            Dim t3 As New DevExpress.XtraEditors.TileItemElement
            t3.Text = cMG.descrizione
            t3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
            t3.Appearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold

            t1.Elements.Add(t3)

            AddHandler t1.Click, AddressOf tile_Click

            lists.Add(t1)
        Next

        ' The tiles are added in one AddRange call rather than one at a time.
        TCATEGORIE.Items.AddRange(lists)
        t0.Stop()
    End Sub

    Private Sub tile_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)
        Dim m As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile = sender
        ' Tag was filled with idMerceologica in the Load handler, so CInt recovers that category
        ' id.
        _selectCriteria = CInt(m.Tag)

        ' Elements(1) is the description element, which later becomes the caption of the article
        ' container.
        _SelectCriteriaTXT = m.Elements(1).Text

        ' Activation raises ContentContainerActivated, which calls refreshArticoli for this
        ' container.
        Me.WindowsUIView1.ActivateContainer(Me.TARTICOLI)


    End Sub

    ''' <summary>
    ''' These values stay in effect until a category tile is clicked.
    ''' </summary>
    Private _selectCriteria As Integer = -1
    Private _SelectCriteriaTXT As String = "PREDEFINITI DI MAGAZZINO"

    Private Sub CATEGORIE_ContentContainerActivated(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.ContentContainerEventArgs) Handles WindowsUIView1.ContentContainerActivated
        ' The name is upper-cased, so the match ignores case.
        If e.ContentContainer.Name.ToUpper = "TARTICOLI" Then
            refreshArticoli()
        End If
    End Sub

    Private Sub refreshArticoli()
        ' Old tiles are removed from the view's Tiles as well as from the container, so tiles of
        ' the previous category do not stay in the view.
        Me.WindowsUIView1.Tiles.RemoveRange(Me.TARTICOLI.Items.ToArray())
        Me.TARTICOLI.Items.Clear()
        Me.TARTICOLI.Caption = _SelectCriteriaTXT

        ' Both updates are opened here and closed at the end, so the rebuild is laid out once.
        Me.DocumentManager1.BeginUpdate()
        Me.TARTICOLI.BeginUpdate()
        ' The category is fetched only for its colour; it may be Nothing, which is checked before
        ' the colour is applied.
        Dim selectedMerceologica As CALTEVEX.COM.dati.Merceologiche = PRIMARY_SESSION.FindObject(Of CALTEVEX.COM.dati.Merceologiche)(DevExpress.Data.Filtering.CriteriaOperator.Parse("idMerceologica=?", _selectCriteria))
        ' The filter keeps only articles of the chosen category; for example, a tile tagged 5
        ' yields idMerceologica=5.
        xpdoc_articoli.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("idMerceologica=?", _selectCriteria)

        Dim lists As New List(Of DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile)

        If (xpdoc_articoli.Count > 0) Then
            For Each cART As CALTEVEX.COM.dati.articolo In xpdoc_articoli

                Dim t1 As New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
                t1.Properties.IsLarge = DevExpress.Utils.DefaultBoolean.True
                ' The article gid stored here is what tileAPP_Click unboxes to find the article
                ' again.
                t1.Tag = cART.gid
                t1.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True
                t1.Appearances.Normal.Font = New Font("Segoe UI", 10)
                t1.Appearances.Normal.Options.UseFont = True
                If (Not selectedMerceologica Is Nothing) Then t1.Appearances.Normal.BackColor = selectedMerceologica.colore

                'aggiungo gli elementi de tile
                Dim t2 As New DevExpress.XtraEditors.TileItemElement
                t2.Text = cART.idArticolo
                t2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
                t2.Appearance.Normal.FontSizeDelta = 1
                t2.Appearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold

                t1.Elements.Add(t2)

                Dim t3 As New DevExpress.XtraEditors.TileItemElement
                t3.Text = cART.descrizione

                t3.Appearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
                t3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter

                t1.Elements.Add(t3)

                Dim t4 As New DevExpress.XtraEditors.TileItemElement
                ' The C2 format uses the current culture's currency with two decimals, so 12.5
                ' prints as 12.50 with that culture's symbol and separators.
                t4.Text = cART.listinoVenditaIvato.ToString("C2")
                t4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
                t4.Appearance.Normal.FontSizeDelta = 1
                t4.Appearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold

                t1.Elements.Add(t4)

                AddHandler t1.Click, AddressOf tileAPP_Click
                ' An image element is added only when the article has a thumbnail.
                If Not cART.tImg Is Nothing Then
                    Dim t5 As New DevExpress.XtraEditors.TileItemElement
                    t5.Text = String.Empty
                    t5.Image = cART.tImg
                    t5.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
                    t3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter

                    t1.Elements.Add(t5)
                End If

                lists.Add(t1)

            Next
        End If


        Me.TARTICOLI.Items.AddRange(lists)

        Me.TARTICOLI.EndUpdate()
        Me.DocumentManager1.EndUpdate()

    End Sub

    Private Sub tileAPP_Click(sender As Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs)

        Dim m As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile = sender
        Dim _oart As CALTEVEX.COM.dati.articolo = PRIMARY_SESSION.GetObjectByKey(Of CALTEVEX.COM.dati.articolo)(CType(m.Tag, Guid))
        ' When no article matches the key, an error dialog is shown and DialogResult is left
        ' unset, so the form stays open.
        If _oart Is Nothing Then
            Dim _Alert As New ErrorReporter("Articolo", Nothing, "Non presente")
            _Alert.SetDetails("Impossibibile trovare articolo" & m.Tag.ToString())
            _Alert.ShowErrorDialog(True)
            Exit Sub
        End If
        _selectSubCriteria = _oart.idArticolo
        _gidArticolo = _oart.gid
        ' Setting DialogResult on a modal form closes it and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private _selectSubCriteria As String = String.Empty

    ''' <summary>
    ''' Returns an empty string until an article tile has been clicked.
    ''' </summary>
    Public Function GetSelectedArticleId() As String
        Return _selectSubCriteria
    End Function
    Private _gidArticolo As Guid

    Public Function GetSelectedArticleGid() As Guid
        Return _gidArticolo
    End Function
    ''' <summary>
    ''' Lets the caller preset the gid; it is overwritten when an article is chosen.
    ''' </summary>
    Public Sub SetSelectedArticleGid(art As Guid)
        _gidArticolo = art
    End Sub

    Private Sub TCATEGORIE_ButtonClick(sender As Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles TCATEGORIE.ButtonClick
        ' Cancel closes the modal form without changing the stored id or gid.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
