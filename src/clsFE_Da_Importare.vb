''' <summary>
''' One document file found for import: supplier, issue date, number, SDI_ID, file name and full
''' path, and two flags, daImportare and daRegistrare. It only holds values; the flags change
''' nothing by themselves.
''' </summary>
Public Class clsFE_Da_Importare
    Private _sDI_ID As String
    ''' <summary>
    ''' Both flags start False, so a new entry is marked for neither step until a caller sets them.
    ''' </summary>
    Private _daImportare As Boolean
    Private _daRegistrare As Boolean
    ''' <summary>
    ''' FileName and fullPath are separate fields; nothing here derives one from the other or checks
    ''' that they match.
    ''' </summary>
    Private _fullPath As String
    Private _numFat As String
    Private _fileName As String
    ''' <summary>
    ''' Held as a Date, whereas clsFE_DatiGenrali keeps its date as text and parses it on read.
    ''' </summary>
    Private _dataEmissione As Date
    Private _fornitore As String
    Property fornitore() As String
        Get
            Return _fornitore
        End Get
        Set(ByVal value As String)
            _fornitore = value
        End Set
    End Property
    Property dataEmissione() As Date
        Get
            Return _dataEmissione
        End Get
        Set(ByVal value As Date)
            _dataEmissione = value
        End Set
    End Property
    Property FileName() As String
        Get
            Return _fileName
        End Get
        Set(ByVal value As String)
            _fileName = value
        End Set
    End Property
    Property fullPath() As String
        Get
            Return _fullPath
        End Get
        Set(ByVal value As String)
            _fullPath = value
        End Set
    End Property
    Property numFat() As String
        Get
            Return _numFat
        End Get
        Set(ByVal value As String)
            _numFat = value
        End Set
    End Property
    Property SDI_ID() As String
        Get
            Return _sDI_ID
        End Get
        Set(ByVal value As String)
            _sDI_ID = value
        End Set
    End Property
    Property daRegistrare() As Boolean
        Get
            Return _daRegistrare
        End Get
        Set(ByVal value As Boolean)
            _daRegistrare = value
        End Set
    End Property
    Property daImportare() As Boolean
        Get
            Return _daImportare
        End Get
        Set(ByVal value As Boolean)
            _daImportare = value
        End Set
    End Property
End Class
