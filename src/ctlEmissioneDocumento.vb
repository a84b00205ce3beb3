' Declares the fields of a DevExpress user control that also implements IActivatable, and releases
' its disposable ones when the control is disposed. Dispose first frees the designer component
' container, then each held data resource: the data layer, the object reached through
' GetDocuments, the XPO collections and the unit of work. It clears each reference after disposing
' it, so a repeated call finds Nothing and skips it. The base class Dispose runs last, whether or
' not managed cleanup happened.
Imports DevExpress.Xpo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ctlEmissioneDocumento
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements Global.CaltevexCom.IActivatable

    ''' <summary>
    ''' Component container freed first in Dispose; while it is Nothing, that step is skipped.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

#Region "Membri"
    Private _documentId As Guid
    Private _accontoScontrinoId As Guid
    Private _clientLoaded As Boolean
    Private _isSaving As Boolean
    ''' <summary>
    ''' Each instance keeps the data layer of its own sale; its Dispose disposes it and sets it to
    ''' Nothing.
    ''' </summary>
    Private _dataLayer As IDataLayer
    ''' <summary>
    ''' Disposed and set to Nothing in Dispose, as is _clientCollection, the other collection of
    ''' testClass.
    ''' </summary>
    Private _resultItems As XPCollection(Of testClass)
    Private CurrentQuantity As Decimal
    Private _articleCount As Int32
    Private _paymentType As Global.CaltevexCom.DocumentBuilder.PaymentType
    Private _fiscalState As Global.LicenseStatus
    Private _autoPrint As Boolean
    ''' <summary>
    ''' These ReadOnly fields, through _allowFreeText, can be assigned only in a declaration or a
    ''' constructor of this class; Dispose does not touch them.
    ''' </summary>
    Private ReadOnly _focusTarget As FocusTarget
    Private ReadOnly _insertPosition As DocInsertPosition
    Private ReadOnly _scontrinoMode As eSCONTRINO_PARLANTE
    Private ReadOnly _documentContext As DocumentAction
    Private ReadOnly _allowFreeText As Boolean
    Private _cashPaymentEnabled As Boolean
    Private _isDirty As Boolean
    Private _vatCode As Int16
    Private _departmentCode As Int16
    Private _paymentCode As Int16
    Private _fiscalCode As String
    Private _discountTotal As Decimal
    Private _vouchers As System.Collections.Generic.List(Of CALTEVEX.COM.dati.buoni)
    Private _changeAmount As Decimal
    Private _vatCodes As CALTEVEX.COM.dati.codiciIVA
    Private _departments As CALTEVEX.COM.dati.Dipartimenti
    Private _clientCollection As XPCollection(Of testClass)
    Private _customer As CALTEVEX.COM.dati.cliente
    Private _clientTypeId As Guid
    Private _unitOfWork As UnitOfWork
    Private _articlePromotions As XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)
    Private _activePromotions As XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)
    Private _alternatePromotions As XPCollection(Of CALTEVEX.COM.dati.promozioneArticolo)
    Private _cache As Dictionary(Of Guid, Global.CaltevexCom.DocumentBatch)
    Private _documentNumber As Integer
    Private _discountLineCount As Integer
    Private _articleLineCount As Integer
    Private _documentLines As List(Of Global.CaltevexCom.DocumentEntry)
    Private _couponLines As List(Of Global.CaltevexCom.CouponLine)
    Private _customerId As Guid
    Private _captionMode As Global.CaltevexCom.SalesDiscounts.DisplayMode
    Private _dialogAccepted As Boolean
    Private _appointmentId As Guid
    Private _docKind As Global.CaltevexCom.DocumentBuilder.eTipoDocumento
    Private _blockingEnabled As Boolean
    Private _blockingGid As Guid
    Private _isOnline As Boolean
    Private DocumentSource As Global.CaltevexCom.IActivatable
    Private _appointment As CALTEVEX.COM.dati.appuntamento
    Private _linkedArticles As List(Of CALTEVEX.COM.dati.articolo)
    Private _customerServices As XPCollection(Of CALTEVEX.COM.dati.clienteServizi)
    Private _pendingArticles As List(Of CALTEVEX.COM.dati.articolo)
    Private _pendingIds As List(Of Integer)
    Private _isLocked As Boolean
    Private _paidTotal As Decimal
    Private _documentDate As Date?
#End Region

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed fields are released only when disposing is True; when it is False only the base
        ' Dispose runs, since other managed objects may already have been finalized.
        If disposing Then
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
            ' Clearing the field after disposal makes a later Dispose skip it instead of disposing it a
            ' second time.
            If Not _dataLayer Is Nothing Then
                _dataLayer.Dispose()
                _dataLayer = Nothing
            End If
            ' The object returned by GetDocuments is disposed, then SetDocuments(Nothing) is
            ' called, following the same dispose-then-clear pattern as the fields around it.
            If Not GetDocuments() Is Nothing Then
                GetDocuments().Dispose()
                SetDocuments(Nothing)
            End If
            If Not _resultItems Is Nothing Then
                _resultItems.Dispose()
                _resultItems = Nothing
            End If
            If Not _clientCollection Is Nothing Then
                _clientCollection.Dispose()
                _clientCollection = Nothing
            End If
            ' The unit of work is released after the data layer and the collections; each step
            ' checks only its own field, so a control that set up just some of these can still be
            ' disposed.
            If Not _unitOfWork Is Nothing Then
                _unitOfWork.Dispose()
                _unitOfWork = Nothing
            End If
            If Not _articlePromotions Is Nothing Then
                _articlePromotions.Dispose()
                _articlePromotions = Nothing
            End If
            If Not _activePromotions Is Nothing Then
                _activePromotions.Dispose()
                _activePromotions = Nothing
            End If
            If Not _alternatePromotions Is Nothing Then
                _alternatePromotions.Dispose()
                _alternatePromotions = Nothing
            End If
        End If
        ' Runs on both paths, after the fields above are released, so base-class cleanup always
        ' happens.
        MyBase.Dispose(disposing)
    End Sub

End Class
