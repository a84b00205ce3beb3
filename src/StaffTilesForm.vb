' Builds one large tile for each staff record not flagged deleted, read through an XPO session
' opened on Load. Each tile shows the record's descrizione and nome, uses the record's colore as
' background, and takes black or near-white text chosen from that colour's brightness. Each tile's
' Tag holds the record's gid, and a click raises StaffSelected with it. The session lives in a
' field until the form is disposed.
Imports CALTEVEX.COM.dati
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors

Public NotInheritable Class StaffTilesForm

    Friend Delegate Sub StaffSelectedHandler(ByVal staffGUID As Guid)

    Friend Event StaffSelected As StaffSelectedHandler

    Dim session As Session
    Dim staffs As XPCollection(Of staff)

    Private Sub TileClickEvent(ByVal sender As Object, ByVal e As TileClickEventArgs)
        ' sender is the clicked Tile, whose Tag was set to the record's gid in Load.
        RaiseEvent StaffSelected(sender.Tag)
    End Sub

    Private Sub StaffPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Stops the designer from opening a database session.
        If DesignMode Then Return
        session = New Session
        ' Only records whose deleted field equals False are loaded.
        staffs = New XPCollection(Of staff)(session, DevExpress.Data.Filtering.CriteriaOperator.Parse("deleted=?", False))
        Dim tmpTiles As New List(Of Tile)
        For Each c In staffs
            Dim tile As New Tile()
            tile.Properties.IsLarge = DevExpress.Utils.DefaultBoolean.True
            tile.Tag = c.gid
            tile.Appearances.Normal.BackColor = c.colore
            tile.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True

            Dim el As New TileItemElement()
            el.Text = String.Format("<size=10><b>{0}</b></size><br><size=20><b> {1}</b></size>", c.descrizione, c.nome)
            el.Appearance.Normal.FontSizeDelta = 1
            el.Appearance.Normal.FontStyleDelta = FontStyle.Bold
            el.Appearance.Normal.ForeColor = GetContrastiveColor(c.colore)
            ' The border reuses the text colour so it contrasts with the background.
            tile.Appearances.Normal.BorderColor = el.Appearance.Normal.ForeColor

            el.TextAlignment = TileItemContentAlignment.MiddleCenter
            tile.Elements.Add(el)
            AddHandler tile.Click, AddressOf TileClickEvent

            tmpTiles.Add(tile)
        Next
        ' Tiles are added in one call, after all of them are built.
        TileContainer.Items.AddRange(tmpTiles)
    End Sub

    Private Sub StaffPicker_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If session IsNot Nothing Then
            session.Dispose()
            session = Nothing
        End If
    End Sub

    Private Function GetContrastiveColor(ByVal color As Color) As Color
        Dim retcolor As Integer = 0
        ' This is inverted brightness: white gives 1 - 255/255 = 0, so the text is black (0).
        ' Black gives 1, so the text is 254.
        Dim luminance As Double = 1.0 - (0.299 * color.R + 0.587 * color.G + 0.114 * color.B) / 255

        If luminance < 0.5 Then
            retcolor = 0
        Else
            retcolor = 254
        End If

        Return Color.FromArgb(retcolor, retcolor, retcolor)

    End Function
End Class
