' Keeps the XPO sessions and the in-memory data layer used to turn repair rows into temporary
' document data. InitializeDataLayer builds a fresh in-memory store, creates the schema of the
' assembly holding tmpDoc, and opens ConnectedSession on it. ProcessRepairRow passes each row to
' DocumentBuilder through that session, so InitializeDataLayer must run first. ReleaseDataLayer
' disconnects and drops both the session and the layer.
Option Explicit On
Option Infer Off

Imports CALTEVEX.COM.dati


Public Class RepairDataContext
    Protected Friend DataSession As DevExpress.Xpo.Session = Nothing
    Protected Friend DataLayer As DevExpress.Xpo.IDataLayer = Nothing
    Protected Friend ConnectedSession As DevExpress.Xpo.Session = Nothing
    Protected Friend CurrentRowIndex As Integer = -1
    Protected Friend CurrentCustomer As cliente = Nothing


    Public Sub New()
        DataSession = New DevExpress.Xpo.Session
    End Sub


    ''' <summary>
    ''' A row with no idArticolo is sent as its description text only; any other row goes whole to
    ''' ToTmpDoc, both through ConnectedSession.
    ''' </summary>
    Protected Sub ProcessRepairRow(ByVal row As CALTEVEX.COM.dati.riparazioneRiga)
        Select Case row.idArticolo Is Nothing
            Case True : DocumentBuilder.AddTextRow(row.descrizione, ConnectedSession)
            Case Else : DocumentBuilder.ToTmpDoc(row, ConnectedSession, Nothing)
        End Select
    End Sub


    Protected Sub InitializeDataLayer()
        ' The old layer is kept so it is disposed only after the schema on the new store has been
        ' built.
        Dim previousLayer As DevExpress.Xpo.IDataLayer = DataLayer
        DataLayer = New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore)
        Dim schemaSession As DevExpress.Xpo.Session = New DevExpress.Xpo.Session(DataLayer)
        Try
            schemaSession.UpdateSchema(GetType(CaltevexCom.tmp.tmpDoc).Assembly)
            schemaSession.CreateObjectTypeRecords()
            ' A repeated call drops the earlier connected session first, then the data layer it used.
            If ConnectedSession IsNot Nothing Then
                ConnectedSession.Dispose()
                ConnectedSession = Nothing
            End If
            If previousLayer IsNot Nothing Then
                previousLayer.Dispose()
            End If
            ConnectedSession = New DevExpress.Xpo.Session(DataLayer)
            ConnectedSession.Connect()
        Finally
            ' The schema session is disposed on every path, including when the schema update
            ' throws.
            schemaSession.Dispose()
        End Try
    End Sub


    ''' <summary>
    ''' Expects InitializeDataLayer to have run; with either field Nothing this throws
    ''' NullReferenceException, so a second call without re-initializing fails.
    ''' </summary>
    Protected Sub ReleaseDataLayer()
        ConnectedSession.Disconnect()
        ConnectedSession.Dispose()
        ConnectedSession = Nothing
        DataLayer.Dispose()
        DataLayer = Nothing
    End Sub

End Class
