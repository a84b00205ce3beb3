' Describes a linked document by type, number, date, convention, CUP and CIG, plus a row range
' from rigaStart to rigaEnd. The type is an ElectronicInvoiceExporter.eDOC_COLLEGATI value, and
' the documento property turns it into a name through
' ElectronicInvoiceExporter.LinkedDocumentNames. The Newtonsoft.Json import serves the JsonIgnore
' attribute that keeps that derived name out of serialized output.
Imports Newtonsoft.Json

Public Class clsDocCollegato
    Sub New()

    End Sub
    Private _rigaEnd As Integer
    ''' <summary>
    ''' Starts at -1 while rigaEnd starts at 0, so a fresh instance can be told apart from one whose
    ''' start row was set to 0.
    ''' </summary>
    Private _rigaStart As Integer = -1
    Private _cig As String
    Private _cup As String
    Private _convenzione As String
    Private _numDoc As String
    Private _dataDoc As Date
    Private _tipoDoc As ElectronicInvoiceExporter.eDOC_COLLEGATI

    Property tipoDoc() As ElectronicInvoiceExporter.eDOC_COLLEGATI
        Get
            Return _tipoDoc
        End Get
        Set(ByVal value As ElectronicInvoiceExporter.eDOC_COLLEGATI)
            _tipoDoc = value
        End Set
    End Property
    <JsonIgnore()> ReadOnly Property documento() As String
        Get
            ' Any exception from the lookup, such as a type with no name entry, yields an empty
            ' string instead of propagating.
            Try
                Return ElectronicInvoiceExporter.LinkedDocumentNames(_tipoDoc)
            Catch
                Return String.Empty
            End Try
        End Get
    End Property
    Property dataDoc() As Date
        Get
            Return _dataDoc
        End Get
        Set(ByVal value As Date)
            _dataDoc = value
        End Set
    End Property
    Property numDoc() As String
        Get
            Return _numDoc
        End Get
        Set(ByVal value As String)
            _numDoc = value
        End Set
    End Property
    Property convenzione() As String
        Get
            Return _convenzione
        End Get
        Set(ByVal value As String)
            _convenzione = value
        End Set
    End Property
    Property CUP() As String
        Get
            Return _cup
        End Get
        Set(ByVal value As String)
            _cup = value
        End Set
    End Property
    Property CIG() As String
        Get
            Return _cig
        End Get
        Set(ByVal value As String)
            _cig = value
        End Set
    End Property
    Property rigaStart() As Integer
        Get
            Return _rigaStart
        End Get
        Set(ByVal value As Integer)
            _rigaStart = value
        End Set
    End Property
    Property rigaEnd() As Integer
        Get
            Return _rigaEnd
        End Get
        Set(ByVal value As Integer)
            _rigaEnd = value
        End Set
    End Property
End Class
