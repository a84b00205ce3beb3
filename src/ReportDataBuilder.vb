' Builds the DataSet of report models: CreateDataSet makes one table with five columns, and
' LoadReportFiles fills it, first with a fixed list of built-in models and then, when the license
' and clock checks pass, with model files found in the subfolders of the backup root. Every column
' name comes from a resource string, and the same ids must be used wherever a column is read or
' written. A file model is added only when no row with the same ddesc value exists yet, which
' MODELLO_ESISTE_GIA checks through RowNameFilter. ResolveText turns a model name and document
' kind into a file path through AppPaths.
Imports System.IO

Public NotInheritable Class ReportDataBuilder

    ' Sample values of the privacy report's parameters; as in StringConstants.vb, each holds its own name.
    Friend Const PRIVACY_NOMETITOLARITRATT As String = "PRIVACY_NOMETITOLARITRATT"
    Friend Const PRIVACY_RAGSOCTITOLARITRATT As String = "PRIVACY_RAGSOCTITOLARITRATT"
    'NON Ereditato
    Private cntx As AppPaths.DocumentKind

    ''' <summary>
    ''' Stores the document kind in cntx; the shared methods below take their own context instead of
    ''' reading this field.
    ''' </summary>
    Friend Sub New(ByVal ctx As AppPaths.DocumentKind)
        cntx = ctx
    End Sub
    ''' <summary>
    ''' The filling code always uses Tables(0), so this table must remain the first and only one in
    ''' the set.
    ''' </summary>
    Friend Shared Function CreateDataSet() As DataSet
        Dim ds As New DataSet
        Dim dt As New DataTable(ResourceStringResolver.GetString(358710860))
        Dim dcc As DataColumn
        ' Column dcc is created untyped and then set to String, giving the same result as the
        ' typed constructors used for the other columns.
        dcc = New DataColumn(ResourceStringResolver.GetString(358686388))
        dcc.DataType = GetType(String)
        dt.Columns.Add(dcc)
        Dim ddesc As DataColumn
        ddesc = New DataColumn(ResourceStringResolver.GetString(358685094), GetType(String))
        dt.Columns.Add(ddesc)
        Dim dlink As DataColumn
        ' dlink holds a model file's full path for models loaded from disk and DBNull for built-in
        ' ones.
        dlink = New DataColumn(ResourceStringResolver.GetString(358710718), GetType(String))
        dt.Columns.Add(dlink)
        Dim dlinkPersonalizzato As DataColumn
        ' dlinkPersonalizzato holds the report file name that ReportTypeResolver.GetReportFileName
        ' returns for the row's type.
        dlinkPersonalizzato = New DataColumn(ResourceStringResolver.GetString(358710689), GetType(String))
        dt.Columns.Add(dlinkPersonalizzato)
        Dim dtipo As DataColumn
        ' dtipo is typed as the report enum, so each row stores the eTIPI_REPORT value itself
        ' rather than a string.
        dtipo = New DataColumn(ResourceStringResolver.GetString(358710675), GetType(ReportTypeResolver.eTIPI_REPORT))
        dt.Columns.Add(dtipo)
        ds.Tables.Add(dt)
        Return ds
    End Function
    ''' <summary>
    ''' Appends eighteen fixed rows to the first table in a fixed order; the table must already have
    ''' the five columns from CreateDataSet, since setting an Item by an unknown column name throws.
    ''' Nothing checks for existing rows, so calling it twice adds every built-in model twice.
    ''' </summary>
    Private Shared Sub MODELLI_BUILT_IN(ByVal ds As DataSet)
        With ds.Tables(0)
            Dim drEtic As DataRow
            drEtic = .NewRow
            ' Built-in rows put a grouping text in the dcc column, upper-cased for the first four
            ' rows, and a DBNull link, since unlike rows loaded from disk they have no file path.
            drEtic.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358617094).ToUpper
            drEtic.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710658)
            drEtic.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.BARCODE)
            drEtic.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drEtic.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.BARCODE
            .Rows.Add(drEtic)
            '
            Dim drFtInit As DataRow
            drFtInit = .NewRow
            ' Shares the dcc text of the previous row, so both rows carry the same value in that
            ' column.
            drFtInit.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358617094).ToUpper
            drFtInit.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710779)
            drFtInit.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drFtInit.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.FRONTALINI)
            drFtInit.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.FRONTALINI
            .Rows.Add(drFtInit)
            '
            Dim drFT As DataRow
            drFT = .NewRow
            drFT.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358671877).ToUpper
            drFT.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358674555)
            drFT.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drFT.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.FATTURA)
            drFT.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.FATTURA
            .Rows.Add(drFT)
            '
            Dim drTesseraCli As DataRow
            drTesseraCli = .NewRow
            ' The same resource string fills both dcc, upper-cased, and ddesc.
            drTesseraCli.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710736).ToUpper
            drTesseraCli.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710736)
            drTesseraCli.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drTesseraCli.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.TESSERACLIENTE)
            drTesseraCli.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.TESSERACLIENTE
            .Rows.Add(drTesseraCli)
            '
            Dim drDDT As DataRow
            drDDT = .NewRow
            ' From this row on, the dcc text is stored as resolved, without upper-casing.
            drDDT.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358661245)
            drDDT.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358658360)
            drDDT.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drDDT.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.DDT)
            drDDT.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.DDT
            .Rows.Add(drDDT)
            '
            Dim drBuono As DataRow
            drBuono = .NewRow
            drBuono.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710722)
            drBuono.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710582)
            drBuono.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drBuono.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.BUONO)
            drBuono.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.BUONO
            .Rows.Add(drBuono)
            '
            Dim drInfoPriv As DataRow
            drInfoPriv = .NewRow
            drInfoPriv.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710586)
            drInfoPriv.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358649354)
            drInfoPriv.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drInfoPriv.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.INFORMATIVA_PRIVACY)
            drInfoPriv.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.INFORMATIVA_PRIVACY
            .Rows.Add(drInfoPriv)
            '
            Dim drStatProd As DataRow
            drStatProd = .NewRow
            drStatProd.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710568)
            drStatProd.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710557)
            drStatProd.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drStatProd.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.STATIS_VEND_PER_PROD)
            drStatProd.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.STATIS_VEND_PER_PROD
            .Rows.Add(drStatProd)
            '
            Dim drFCF As DataRow
            drFCF = .NewRow
            ' The SCONTRINO, SCONTRINO_NO_SCONTI and SCONTRINO_DI_CORTESIA rows share one dcc
            ' text.
            drFCF.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710654)
            drFCF.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358660502)
            drFCF.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drFCF.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.SCONTRINO)
            drFCF.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.SCONTRINO
            .Rows.Add(drFCF)
            Dim drDDF As DataRow
            drDDF = .NewRow
            drDDF.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710654)
            drDDF.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358660486)
            drDDF.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            ' This row reuses the SCONTRINO report file name but stores SCONTRINO_NO_SCONTI as its
            ' type, so two rows point to the same file while carrying different types.
            drDDF.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.SCONTRINO)
            drDDF.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.SCONTRINO_NO_SCONTI
            .Rows.Add(drDDF)
            '
            Dim drPRE As DataRow
            drPRE = .NewRow
            drPRE.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710638)
            drPRE.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358708944)
            drPRE.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drPRE.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.PREVENTIVO)
            drPRE.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.PREVENTIVO
            .Rows.Add(drPRE)
            '
            Dim drCNT As DataRow
            drCNT = .NewRow
            drCNT.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710623)
            drCNT.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358660069)
            drCNT.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drCNT.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.CONTRATTO)
            drCNT.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.CONTRATTO
            .Rows.Add(drCNT)
            '
            Dim drSCHC As DataRow
            drSCHC = .NewRow
            drSCHC.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710654)
            drSCHC.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358660272)
            drSCHC.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drSCHC.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.SCONTRINO_DI_CORTESIA)
            drSCHC.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.SCONTRINO_DI_CORTESIA
            .Rows.Add(drSCHC)
            '
            Dim drGiftCar As DataRow
            drGiftCar = .NewRow
            drGiftCar.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710607)
            drGiftCar.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358628211)
            drGiftCar.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drGiftCar.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.GIFT_CARD)
            drGiftCar.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.GIFT_CARD
            .Rows.Add(drGiftCar)
            '
            Dim drBURITI As DataRow
            drBURITI = .NewRow
            drBURITI.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710463)
            drBURITI.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710442)
            drBURITI.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drBURITI.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.BUONO_RITIRO)
            drBURITI.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.BUONO_RITIRO
            .Rows.Add(drBURITI)
            '
            Dim drSchoRip As DataRow
            drSchoRip = .NewRow
            drSchoRip.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710425)
            drSchoRip.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710526)
            drSchoRip.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drSchoRip.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.SCHEDA_RIPARAZIONE)
            drSchoRip.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.SCHEDA_RIPARAZIONE
            .Rows.Add(drSchoRip)
            '
            Dim drEticRip As DataRow
            drEticRip = .NewRow
            drEticRip.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710487)
            drEticRip.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710475)
            drEticRip.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drEticRip.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.RIPARAZIONE_ETICHETTE)
            drEticRip.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.RIPARAZIONE_ETICHETTE
            .Rows.Add(drEticRip)
            '
            Dim drPRECONTO As DataRow
            drPRECONTO = .NewRow
            ' One resource string fills both dcc and ddesc, here without upper-casing.
            drPRECONTO.Item(ResourceStringResolver.GetString(358686388)) = ResourceStringResolver.GetString(358710319)
            drPRECONTO.Item(ResourceStringResolver.GetString(358685094)) = ResourceStringResolver.GetString(358710319)
            drPRECONTO.Item(ResourceStringResolver.GetString(358710718)) = DBNull.Value
            drPRECONTO.Item(ResourceStringResolver.GetString(358710689)) = ReportTypeResolver.GetReportFileName(ReportTypeResolver.eTIPI_REPORT.PRE_CONTO)
            drPRECONTO.Item(ResourceStringResolver.GetString(358710675)) = ReportTypeResolver.eTIPI_REPORT.PRE_CONTO
            .Rows.Add(drPRECONTO)
            '
        End With
    End Sub
    ''' <summary>
    ''' Built-in models are added first and unconditionally, so they are present even when the
    ''' license check fails or the clock has expired; the ByRef parameter is only filled, never
    ''' replaced.
    ''' </summary>
    Friend Shared Sub LoadReportFiles(ByRef ds As DataSet)
        MODELLI_BUILT_IN(ds)
        Dim d As DataRow
        '
        Dim modulo As LicenseStatus
        ' Any exception from the license lookup is treated as an invalid license, which skips the
        ' file scan rather than failing the whole load.
        Try
            modulo = LicenseService.getLicense(20UI, 14UI, True, False)
        Catch ex As Exception
            modulo = LicenseStatus.Invalid
        End Try
        If AppPaths.IsStateAllowed(modulo) Then
            ' Leaving here keeps only the built-in rows.
            If AppPaths.IsClockExpired() Then Exit Sub
            ' A missing backup root simply means no file models; nothing is created.
            If IO.Directory.Exists(AppPaths.GetBackupRootPath()) Then
                Dim dir As String
                Dim opt As ReportTypeResolver.eTIPI_REPORT
                Dim aDir As IO.DirectoryInfo
                Dim fi As IO.FileInfo
                Dim tmp As String
                ' Only the direct subfolders of the backup root are scanned, one level deep, and
                ' files lying in the root itself are ignored; each file matching the
                ' resource-string search pattern can become one row.
                For Each dir In IO.Directory.GetDirectories(AppPaths.GetBackupRootPath())
                    aDir = New DirectoryInfo(dir)
                    For Each fi In aDir.GetFiles(ResourceStringResolver.GetString(358710303))
                        Dim reportModel As String
                        ' The subfolder name becomes the row's dcc value, so file models are
                        ' grouped by folder. Example: a matching file MyInvoice in subfolder
                        ' Custom yields dcc Custom, ddesc MyInvoice and dlink set to that file's
                        ' full path.
                        Dim Tipo As String = aDir.Name
                        tmp = IO.Path.GetFileNameWithoutExtension(fi.FullName)
                        ' A name already in the ddesc column, whether a built-in model or a file
                        ' seen earlier in another folder, is skipped, so the first occurrence in
                        ' enumeration order wins.
                        If MODELLO_ESISTE_GIA(ds.Tables(0), tmp) Then
                            Continue For
                        End If
                        ' The report type comes from the class name read out of the file rather
                        ' than from its name or folder, and the dlinkPersonalizzato value then
                        ' follows from that type; exceptions here are not caught and end the whole
                        ' scan.
                        Dim nomeFileStampa As String = ReportTypeResolver.LoadReportClassName(fi.FullName)
                        opt = ReportTypeResolver.ParseReportType(nomeFileStampa)
                        reportModel = ReportTypeResolver.GetReportFileName(opt)
                        '
                        d = ds.Tables(0).NewRow
                        d.Item(ResourceStringResolver.GetString(358686388)) = Tipo
                        d.Item(ResourceStringResolver.GetString(358685094)) = tmp
                        d.Item(ResourceStringResolver.GetString(358710689)) = reportModel
                        d.Item(ResourceStringResolver.GetString(358710675)) = opt
                        d.Item(ResourceStringResolver.GetString(358710718)) = fi.FullName
                        ds.Tables(0).Rows.Add(d)
                        '
                    Next
                Next
            End If
        End If
    End Sub
    ''' <summary>
    ''' Its cntx parameter is independent of the instance field of the same name.
    ''' </summary>
    Friend Shared Function ResolveText(ByVal reportModel As String, ByVal cntx As AppPaths.DocumentKind) As String
        Return AppPaths.GetBackupFilePath(reportModel, cntx)
    End Function

    ''' <summary>
    ''' Linear scan of every row comparing the ddesc column with the given name, so the cost grows
    ''' with the number of rows already loaded.
    ''' </summary>
    Private Shared Function MODELLO_ESISTE_GIA(dt As DataTable, nomeReportSenzaEstensione As String) As Boolean
        Dim c As New RowNameFilter
        c.TargetName = nomeReportSenzaEstensione
        Return dt.AsEnumerable().Any(AddressOf c.MatchesName)
    End Function
    ''' <summary>
    ''' Carries the target name so MatchesName can be passed to Any as a delegate that takes a
    ''' single DataRow.
    ''' </summary>
    Friend NotInheritable Class RowNameFilter
        Public TargetName As String
        Public Function MatchesName(ByVal re As DataRow) As Boolean
            ' Field(Of String) yields Nothing for a DBNull cell, and VB string equality treats
            ' Nothing as an empty string, so such a cell matches an empty TargetName.
            Return (TargetName = re.Field(Of String)(ResourceStringResolver.GetString(358685094)))

        End Function
    End Class
End Class
