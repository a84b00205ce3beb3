Imports system.Drawing.Image
Imports system.Drawing
Imports DevExpress.Data.Filtering

Public Class rptGiftCard
    ''' <summary>
    ''' No rows are bound here, since collection loading stays disabled.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(ByVal gid As Guid)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        XpCollection1.Criteria = CriteriaOperator.Parse(ResourceStringResolver.GetString(358661595), gid)
        ' Set the criteria before enabling loading, because the designer leaves loading off and an
        ' unfiltered load would fetch every gift card.
        XpCollection1.LoadingEnabled = True
        XpCollection1.Load()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Friend Sub setImage(img As Image)
        Try
            picLogoAzi.Image = img
        Catch
        End Try
    End Sub
End Class
