Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM.dati

Partial Friend NotInheritable Class OrderManager

    Implements IDisposable

    Private ReadOnly _DataLayer As IDataLayer = Nothing
    Private ReadOnly _Session As Session = Nothing
    Private WithEvents OrdiniTmp As XPCollection(Of CaltevexCom.tmp.ordine)
    Private _Licenza As LicenseStatus = LicenseStatus.Registered
    Private _Abilitato As Boolean = True

    ''' <summary>
    ''' Builds an XPO dictionary holding only the temporary order class, so this data layer knows
    ''' just that table. The folder is created first because AutoCreateOption.DatabaseAndSchema lets
    ''' XPO create the database and schema inside it when they are absent. The session is connected
    ''' here and reused by GenerateOrders.
    ''' </summary>
    Public Sub New()
        Dim dizionario As XPDictionary = New ReflectionDictionary
        dizionario.CollectClassInfos(GetType(CaltevexCom.tmp.ordine))
        If Not System.IO.Directory.Exists(AppPaths.GetCompanyDataPath()) Then
            System.IO.Directory.CreateDirectory(AppPaths.GetCompanyDataPath())
        End If
        _DataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(AppPaths.GetSecondaryConnectionString(), dizionario, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        _Session = New Session(_DataLayer)
        _Session.Connect()
    End Sub

    ''' <summary>
    ''' Crea un ordine fornitore dalle righe esplose nell'ordine cliente.
    ''' </summary>
    Friend Function GenerateOrders(ByVal ordCliente As ordineTes, ByVal checkQtaEvadere As GenerateMode) As Integer
        'svuoto tutto l'ordine tmp
        Using ordini As New XPCollection(Of CaltevexCom.tmp.ordine)(_Session)
            ' Leftover temporary rows from an earlier run need the user's consent before they are
            ' wiped.
            If ordini.Count > 0 Then
                If DevExpress.XtraEditors.XtraMessageBox.Show("ATTENZIONE: cancellando tutte le righe, le modifiche apportate nelle griglie lato acquisti andranno perse." & vbCrLf & "Procedere?", "Genera righe di riordino", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Impossibile generare un nuovo ordine fornitore. Sono ancora presenti delle righe provenienti dal precedente ordine di riordino. Vai all'ordine fornitore, elimina/conferma le righe dopo di che genera un nuovo ordine fornitore.", "Impossibile generare ordine fornitore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' -1 tells the caller that nothing was generated, which is distinct from a
                    ' count of 0 when no row qualified.
                    Return -1
                End If
                ' The old rows are removed before any new row is created, so the returned count
                ' covers only this run.
                _Session.Delete(ordini)
                _Session.Save(ordini)
            End If
        End Using

        Dim cnt As Integer = 0
        ' Evadere skips any row with some quantity already delivered. DaEvadere skips only rows
        ' that are fully delivered. Any other mode, such as 0, checks no delivered quantity.
        For Each rigoOrdCli As ordineRig In ordCliente.ordineRigs
            If checkQtaEvadere = GenerateMode.Evadere Then
                If rigoOrdCli.qtaConsegnata > 0 Then
                    Continue For
                End If
            End If
            If checkQtaEvadere = GenerateMode.DaEvadere Then
                If rigoOrdCli.qtaConsegnata >= rigoOrdCli.qtaOrdinata Then 'già tutto evaso
                    Continue For
                End If
            End If

            Dim qtaDaRiordinare As Decimal = rigoOrdCli.qtaOrdinata 'per default viene prefefinita con la reale qta presente nell'ordine cliente
            Dim ordTmp As New CaltevexCom.tmp.ordine(_Session)

            If rigoOrdCli.articolo IsNot Nothing Then
                'uso il riordinoMinimo che non deve essere minore di 1
                If rigoOrdCli.articolo.riordinoMinimo < 1 Then
                    rigoOrdCli.articolo.riordinoMinimo = 1
                End If

                Dim qtaRiordino As Decimal = rigoOrdCli.qtaOrdinata
                If checkQtaEvadere = GenerateMode.DaEvadere Then
                    qtaRiordino -= rigoOrdCli.qtaConsegnata 'se devo creare l'ordine fornitore con le qta da consegnare scorporo quanto già evaso
                End If
                ' Worked case in DaEvadere mode: ordered 15, delivered 3, minimum 10 gives
                ' qtaRiordino 12. 12 Mod 10 = 2, so 12 + (10 - 2) = 20. With ordered 7 and nothing
                ' delivered, 7 < 10 gives 10.
                If qtaRiordino < rigoOrdCli.articolo.riordinoMinimo Then
                    'caso less than minimum.
                    'se la qta da riordinare è inferiore al riordino minimo allora la qta effettiva del fornitore è pari a "riordinoMinimo"
                    qtaDaRiordinare = rigoOrdCli.articolo.riordinoMinimo
                ElseIf qtaRiordino Mod rigoOrdCli.articolo.riordinoMinimo <> 0 Then
                    'caso non multiplo >= riordinoMinimo
                    'se la qta da riordinare non è multiplo del riordino minimo allora la porto al multiplo successivo. Es riordino minimo = 10 e Qta da rioridnare 12 => qta effettiva fornitore 20.
                    qtaDaRiordinare = qtaRiordino + (rigoOrdCli.articolo.riordinoMinimo - (qtaRiordino Mod rigoOrdCli.articolo.riordinoMinimo))
                Else
                    'caso uguale o multiplo diretto. Es riordino minimo = 10 e Qta da rioridnare 20 => qta effettiva fornitore 20.
                    qtaDaRiordinare = qtaRiordino
                End If

                ordTmp.gidArticolo = rigoOrdCli.articolo.gid
                ordTmp.idArticolo = rigoOrdCli.articolo.idArticolo
                ordTmp.descrizione = rigoOrdCli.articolo.descrizione
                ' Guid.Empty marks an article that has no supplier.
                ordTmp.gidFornitore = If(rigoOrdCli.articolo.fornitore IsNot Nothing, rigoOrdCli.articolo.fornitore.gid, Guid.Empty)
                ordTmp.codiceFornitore = rigoOrdCli.articolo.codiceFornitore
                ordTmp.taglia = If(rigoOrdCli.articolo.taglia IsNot Nothing, rigoOrdCli.articolo.taglia.descrizione, String.Empty)
                ordTmp.colore = If(rigoOrdCli.articolo.colore IsNot Nothing, rigoOrdCli.articolo.colore.descrizione, String.Empty)
            Else
                ' A row without an article has nothing to reorder, and its line is never saved.
                Continue For
            End If

            ordTmp.qta = qtaDaRiordinare
            ' qtaInserita keeps the client's original quantity, while qta holds the rounded
            ' reorder quantity.
            ordTmp.qtaInserita = rigoOrdCli.qtaOrdinata
            ordTmp.coppa = If(rigoOrdCli.articolo.coppa IsNot Nothing, rigoOrdCli.articolo.coppa.descrizione, String.Empty)
            ordTmp.prezzoUnitario = rigoOrdCli.articolo.listinoVenditaIvato
            ' Sale totals use the rounded quantity, so they can exceed what the client ordered.
            ordTmp.totaleIvato = ordTmp.prezzoUnitario * ordTmp.qta

            ' Prices are rounded to 2 decimals before they are multiplied, so each total is
            ' rounded price times quantity. For example, 1.005 becomes 1.01 (away from zero), and
            ' times 3 that gives 3.03.
            ordTmp.prezzoAcquistoNetto = Math.Round(rigoOrdCli.articolo.prezzoAcquisto, 2, MidpointRounding.AwayFromZero)
            ordTmp.prezzoAcquistoIvato = Math.Round(rigoOrdCli.articolo.prezzoAcquistoIvato, 2, MidpointRounding.AwayFromZero)
            ordTmp.totRigoAcquisto = ordTmp.prezzoAcquistoNetto * ordTmp.qta
            ordTmp.totRigoAcquistoIvato = ordTmp.prezzoAcquistoIvato * ordTmp.qta

            ' Without a VAT code, totale stays unset and only the VAT-inclusive total is filled.
            If rigoOrdCli.articolo.idCodiceIVA IsNot Nothing Then
                Dim ivaPerc As Decimal = rigoOrdCli.articolo.idCodiceIVA.Percentuale
                ordTmp.totale = PriceMath.RemoveVat(ordTmp.totaleIvato, ivaPerc)
            End If

            ' Each row is saved on its own, and cnt counts only rows that reached this point.
            ordTmp.Save()
            cnt += 1
        Next

        Return cnt
    End Function

    ''' <summary>
    ''' The PDF goes in the log folder, which is created if missing. The time uses dots instead of
    ''' colons because colons are not allowed in Windows file names. The order number and creation
    ''' timestamp keep names apart for different orders.
    ''' </summary>
    Friend Shared Function BuildExportPath(ByVal ord As ordineTes) As String

        Dim pathOrd As String = AppPaths.GetLogFilePath()
        If Not System.IO.Directory.Exists(pathOrd) Then
            System.IO.Directory.CreateDirectory(pathOrd)
        End If

        Return System.IO.Path.Combine(pathOrd, String.Format("Odine {0} - Creato il {1:dd-MM-yyyy HH.mm.ss}.pdf", ord.numOrdine, ord.dataCreazione))

    End Function

    ''' <summary>
    ''' Recomputes every article's ordered quantity from scratch: first a direct SQL reset of all to
    ''' 0, then a sum over non-proforma orders. The reset must come first, or quantities would add
    ''' onto old totals.
    ''' </summary>
    Friend Shared Sub UpdateOrderedQuantities(ByVal unitWork As UnitOfWork)
        unitWork.ExecuteNonQuery("update Articolo set ordinato = 0")

        ' The filter takes only orders whose isProformaClienti is False, so proforma orders add
        ' nothing to ordinato.
        Using ordini As New XPCollection(Of ordineTes)(unitWork, CriteriaOperator.Parse("isProformaClienti = @p1", False))
            For Each ordCliente As ordineTes In ordini

                For Each rigoOrdCli As ordineRig In ordCliente.ordineRigs
                    ' Example: an article in two rows with 3 and 5 ordered ends with ordinato 8.
                    Dim artTmp As articolo = rigoOrdCli.articolo
                    ' An article that appears in several rows or orders gets the sum of all their
                    ' quantities. A row without an article counts for none.
                    If artTmp IsNot Nothing Then artTmp.ordinato += rigoOrdCli.qtaOrdinata
                Next

            Next
        End Using

        ' The summed values reach the database only through this commit. The earlier SQL reset
        ' runs on its own.
        unitWork.CommitChanges()
    End Sub

    ''' <summary>
    ''' Writes a root element "ordine" with one "ordRig" element per order row. Each "ordRig" holds
    ''' the article's gid, its id and the ordered quantity. The file is written as UTF-8 at the
    ''' given path, and the Using block closes it.
    ''' </summary>
    Friend Shared Sub ExportOrderToXml(ByVal ordFor As ordineTes, ByVal nomeFile As String)
        Using xmlWrite As New System.Xml.XmlTextWriter(nomeFile, System.Text.Encoding.UTF8)
            xmlWrite.WriteStartDocument()
            ' Setting Formatting before the first element is written still indents the whole
            ' document.
            xmlWrite.Formatting = System.Xml.Formatting.Indented
            xmlWrite.WriteStartElement("ordine")

            For Each rigoOrd As ordineRig In ordFor.ordineRigs
                xmlWrite.WriteStartElement("ordRig")
                ' The ?. operator passes Nothing for both article fields when a row has no
                ' article.
                DocumentXml.WriteElement(xmlWrite, "gidArticolo", rigoOrd.articolo?.gid)
                DocumentXml.WriteElement(xmlWrite, "idArticolo", rigoOrd.articolo?.idArticolo)
                DocumentXml.WriteElement(xmlWrite, "qta", rigoOrd.qtaOrdinata)
                xmlWrite.WriteEndElement()
            Next

            xmlWrite.WriteEndElement()
            xmlWrite.WriteEndDocument()
        End Using
    End Sub


    ''' <summary>
    ''' Reads the same key that SetFlagSetting writes, and defaults to False when nothing is stored.
    ''' </summary>
    Public Shared Function GetFlagSetting() As Boolean
        Const paramName As String = "riordino_autoImportaOrdiniFornitori"
        Return ValueStore.LoadBool(paramName, False)
    End Function

    Public Shared Sub SetFlagSetting(value As Boolean)
        ValueStore.SaveBool("riordino_autoImportaOrdiniFornitori", value)
    End Sub

#Region "IDisposable Support"

    ''' <summary>
    ''' Releases the data layer, the session and the collection. OrdiniTmp is set to Nothing, so a
    ''' second call skips it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If _DataLayer IsNot Nothing Then _DataLayer.Dispose()
        If _Session IsNot Nothing Then _Session.Dispose()
        If OrdiniTmp IsNot Nothing Then
            OrdiniTmp.Dispose()
            OrdiniTmp = Nothing
        End If
    End Sub

#End Region

#Region "cruscotti flags"
    ''' <summary>
    ''' Reads the flag from the "riordino" section, and defaults to True when it is absent.
    ''' </summary>
    Friend Shared Function GetSettingEnabled() As Boolean
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        Dim value As Boolean = settings.getValue("ovMsgModificaOrdineFornitoreDaRigheInsufficienti", True, "riordino")
        settings = Nothing
        Return value
    End Function

    Friend Shared Sub SetSettingEnabled(value As Boolean)
        Dim settings As CaltevexCom.DNSettings = SettingsProvider.GetSettings()
        ' The flag is stored as the text from CStr, "True" or "False", which getValue then reads
        ' back as a Boolean.
        settings.setValue("ovMsgModificaOrdineFornitoreDaRigheInsufficienti", CStr(value), "riordino")
        settings = Nothing
    End Sub
#End Region


    ' ItemPickerDialog's tile Tags 0, 1, 2 are these values; 0 checks no delivered quantity.
    Public Enum GenerateMode As Short
        ''' <summary>
        ''' Evadere handles only rows with nothing delivered yet. DaEvadere handles rows with some
        ''' quantity still to deliver, and reorders only that remainder.
        ''' </summary>
        Evadere = 1
        DaEvadere = 2
    End Enum
End Class
