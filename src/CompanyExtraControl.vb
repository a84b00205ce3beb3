''' <summary>
''' The page of the company's further data for invoices (REA number, share capital, sole
''' shareholder, liquidation, registry office, postal account, shop code); Save stores them and
''' goes back.
''' </summary>
Public Class CompanyExtraControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' The session owns the company object and the bindings, so Save writes through this same
    ''' session.
    ''' </summary>
    Private ReadOnly DataSession As New DevExpress.Xpo.Session()
    Private ReadOnly _company As CALTEVEX.COM.dati.Company
    Private WithEvents HeaderPanel As New HeaderBar With {.Dock = DockStyle.Top, .Height = 45}

    Public Sub New()
        ' Nothing as criteria returns the first stored company, so one record is edited. When none
        ' exists, a new unsaved one is made in this session.
        _company = DataSession.FindObject(Of CALTEVEX.COM.dati.Company)(Nothing)
        If _company Is Nothing Then _company = New CALTEVEX.COM.dati.Company(DataSession)
        Dim body As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .Padding = New Padding(8), .AutoScroll = True}
        body.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        body.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        ' Each name is both the label text and the bound property, so it must match a Company
        ' property exactly.
        For Each field In {"numeroREA", "capitaleSociale", "socioUnico", "inLiquidazione", "siglaUfficio", "CCP", "siglaPV"}
            Dim editor As New DevExpress.XtraEditors.TextEdit With {.Anchor = AnchorStyles.Left Or AnchorStyles.Right}
            editor.DataBindings.Add("EditValue", _company, field, True, DataSourceUpdateMode.OnPropertyChanged)
            body.Controls.Add(New Label With {.Text = field, .AutoSize = True, .Anchor = AnchorStyles.Left})
            body.Controls.Add(editor)
        Next
        Controls.Add(body)
        ' Added last, the header is docked first and takes the top strip before the body fills the
        ' rest.
        Controls.Add(HeaderPanel)
    End Sub

    Private Sub SaveAndClose() Handles HeaderPanel.Save
        ' An empty gid marks a record not yet saved, so the id and creation date are set once
        ' while the modification date changes on every save.
        If _company.gid = Guid.Empty Then
            _company.gid = Guid.NewGuid()
            _company.dataCreazione = Date.Now
        End If
        _company.dataUltimaModifica = Date.Now
        _company.Save()
        Startup.GetMainForm().GetWindowsUIView.Controller.Back()
    End Sub

    Private Sub CancelAndClose() Handles HeaderPanel.Cancel
        Startup.GetMainForm().GetWindowsUIView.Controller.Back()
    End Sub
End Class
