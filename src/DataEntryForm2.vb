' Partial form holding document-entry state; the constructor builds the controls, fetches a saved
' document by its key and passes it to LoadDocument as a PREVENTIVO, and Dispose releases the
' designer container.
Imports CALTEVEX.COM.dati
Imports CaltevexCom.tmp
Imports DevExpress.Xpo

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataEntryForm2
    Inherits MainForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Private _documentMode As LicenseStatus = LicenseStatus.prezzo_lordo_iva
    Private _hasFullAccess As Boolean = True
    Private _customer As cliente = Nothing
    Private _total As Decimal = CDec(0)
    Private _isDirty As Boolean

    Private _documentSession As Session = Nothing
    Private _tempDocuments As XPCollection(Of tmpDoc)
    Private _documentId As Guid = Guid.Empty
    Private _headerData As DocumentBuilder.DialogAction
    Private _amount As Decimal = CDec(0)
    Private _categoryId As Guid = Guid.Empty
    Private _bankId As Guid = Guid.Empty
    Private _paymentType As DocumentBuilder.PaymentType
    Private _documentType As DocumentBuilder.eTipoDocumento
    Private _previousDocumentType As DocumentBuilder.eTipoDocumento
    Private _savedDocument As savedDocTes = Nothing

    Public Sub New(ByVal docCliente As cliente, ByVal sessione As Session, ByVal documentoID As Guid)
        MyBase.New()
        'inizializza
        InitializeComponent()
        ' JoinControls runs only after InitializeComponent has created the designer controls.
        JoinControls()
        'carica OGGETTO dal ID passato
        Dim doc As savedDocTes = docCliente.Session.GetObjectByKey(Of savedDocTes)(documentoID)
        LoadDocument(docCliente, sessione, doc, DocumentBuilder.eTipoDocumento.PREVENTIVO)

    End Sub

    'Form Overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit dispose; the Finally makes the base
            ' Dispose run even if that release throws.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
