' Reads the rows of the active worksheet in a spreadsheet control and creates an impClienti object
' for each one in the session of the supplied XPCollection, then shows them in a ClientImportForm
' dialog. Column positions come from ClientFieldMap objects found in that session by criteria
' strings from ResourceStringResolver. Each map's Source.indice is used as a column index into the
' row. New objects get ids counting up from a SequenceCounter value, which is raised to at least
' 100. Rows that fail are collected for GetRejectedRows, and BuildReport formats the count the
' dialog reports, so both are only meaningful after Import has run.
Imports CaltevexCom.memMaps
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Text

''' <summary>
''' Holds the state of an import run: the sheet and map collection from the constructor, the staging
''' collection filled by Import, the rejected rows and the count returned by the dialog.
''' </summary>
Public NotInheritable Class ClientImporter

    Private messageText As String
    Private sheetControl As DevExpress.XtraSpreadsheet.SpreadsheetControl = Nothing
    Private mapCollection As DevExpress.Xpo.XPCollection = Nothing
    Private ownSession As Session = Nothing
    ''' <summary>
    ''' Set only from the dialog at the end of Import and read by BuildReport, so it stays 0 when
    ''' Import never reaches the dialog.
    ''' </summary>
    Private importedCount As Integer = 0
    ''' <summary>
    ''' Created once in the constructor and never cleared, so rows rejected by repeated Import calls
    ''' on one instance accumulate here.
    ''' </summary>
    Private rejectedRows As List(Of DevExpress.Spreadsheet.Row)

    ''' <summary>
    ''' Rebuilt on every Import call over the map collection's session and handed to
    ''' ClientImportForm.
    ''' </summary>
    Private importedClients As XPCollection(Of impClienti) = Nothing
    Private ReadOnly parentForm As Form

    ''' <summary>
    ''' Only stores its arguments and allocates the rejected-row list; nothing is read from the
    ''' sheet or the session until Import runs.
    ''' </summary>
    Public Sub New(ByVal sheet As DevExpress.XtraSpreadsheet.SpreadsheetControl, ByVal maps As XPCollection, ByVal parent As Form)
        sheetControl = sheet
        mapCollection = maps
        ownSession = New Session()
        parentForm = parent
        rejectedRows = New List(Of DevExpress.Spreadsheet.Row)
    End Sub

    ''' <summary>
    ''' Returns Abort when the required column map is missing, OK when no row could be imported, and
    ''' otherwise whatever the ClientImportForm dialog returns.
    ''' </summary>
    Friend Function Import() As System.Windows.Forms.DialogResult

        messageText = String.Empty
        Dim siddaz As Session = CType(mapCollection, XPBaseCollection).Session

        Dim map As String = ResourceStringResolver.GetString(358681252)
        ' This map gives the required column; without it the method stops here before any data is
        ' deleted or created.
        Dim md As ClientFieldMap = siddaz.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(map, ResourceStringResolver.GetString(358681234))))
        If md Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358681335))
            Return System.Windows.Forms.DialogResult.Abort
        End If

        Dim st As Integer = md.Source.indice

        Dim idx As Session = CType(mapCollection, XPBaseCollection).Session
        Dim tmp As String = ResourceStringResolver.GetString(358681252)
        ' An optional map: when it or its Source is missing, every row gets an empty descrizione1.
        Dim mdix As ClientFieldMap = idx.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(tmp, ResourceStringResolver.GetString(358681289))))

        Dim cSQL As Integer
        ' The counter runs on its own short-lived Session, disposed right after the read, and only
        ' supplies the starting id. For example, a value of 7 is raised to 100, while 250 is kept
        ' as is.
        Using cclnt As New Session()
            Using cmd As SequenceCounter = New SequenceCounter(cclnt.DataLayer, ResourceStringResolver.GetString(358649390), ResourceStringResolver.GetString(358649364), System.Guid.Empty)
                cSQL = cmd.GetValuePlusOne(False)
                If cSQL < 100 Then
                    cSQL = 100
                End If
            End Using
        End Using

        Dim f As Session = CType(mapCollection, XPBaseCollection).Session
        Dim tmpf As String = ResourceStringResolver.GetString(358681252)
        Dim mf As ClientFieldMap = f.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(tmpf, ResourceStringResolver.GetString(358681135))))

        Dim nidx As Session = CType(mapCollection, XPBaseCollection).Session
        Dim tmpnidx As String = ResourceStringResolver.GetString(358681252)
        Dim mnidx As ClientFieldMap = nidx.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(tmpnidx, ResourceStringResolver.GetString(358681115))))

        ' Row count of the sheet's used range; it bounds the loop below.
        Dim rng As DevExpress.Spreadsheet.Range = sheetControl.ActiveWorksheet.GetUsedRange()
        Dim rc As Integer = rng.RowCount

        ' The new collection loads the impClienti objects already in the session, and passing it
        ' to Delete removes them, so only this run's rows remain in it once the loop adds them.
        importedClients = New XPCollection(Of impClienti)(CType(mapCollection, XPBaseCollection).Session)
        CType(mapCollection, XPBaseCollection).Session.Delete(importedClients)

        ' The progress wait form is shown only for sheets with more than 100 used rows, and its
        ' description is updated for each row in the same case.
        If rc > 100 Then
            Startup.GetMainForm().ShowProgress()
            Startup.GetMainForm().SetWaitCaption(ResourceStringResolver.GetString(358681207))
        End If

        ' Starts at row 1, so row 0 is never imported and is treated as a header. With rc = 5,
        ' rows 1 to 4 are read.
        For r As Integer = 1 To rc - 1

            If rc > 100 Then
                Startup.GetMainForm().SetWaitDescription(String.Format(ResourceStringResolver.GetString(358681194), r, rc))
            End If

            Dim rw As DevExpress.Spreadsheet.Row = sheetControl.ActiveWorksheet.Rows(r)

            Dim descrizione As String = String.Empty
            Try
                ' A required cell that is blank, whitespace or unreadable rejects the row. CStr of
                ' a missing text gives Nothing, and Trim then throws into the Catch branch with
                ' the same effect. The cell is painted dark red with white text, the row is
                ' recorded, and no id is used up.
                descrizione = CStr(rw(st).Value.TextValue).Trim
                If String.IsNullOrWhiteSpace(descrizione) Then
                    rw(st).FillColor = Color.FromArgb(153, 0, 0)
                    CType(rw(st), DevExpress.Spreadsheet.Formatting).Font.Color = Color.White
                    rejectedRows.Add(rw)
                    Continue For
                End If
            Catch ex As Exception
                rw(st).FillColor = Color.FromArgb(153, 0, 0)
                CType(rw(st), DevExpress.Spreadsheet.Formatting).Font.Color = Color.White
                rejectedRows.Add(rw)
                Continue For
            End Try

            Dim descrizione1 As String = String.Empty
            ' Every optional field below follows the same pattern: a missing map or a failing read
            ' leaves the field empty, and the row is still imported.
            If Not mdix Is Nothing AndAlso Not mdix.Source Is Nothing Then
                Try
                    If Not rw(mdix.Source.indice).Value.TextValue Is Nothing Then
                        descrizione1 = CStr(rw(mdix.Source.indice).Value.TextValue).Trim
                    End If
                Catch ex As Exception
                    descrizione1 = String.Empty
                End Try
            End If

            Dim tessera As String = String.Empty

            Dim ste As Session = CType(mapCollection, XPBaseCollection).Session
            Dim stea As String = ResourceStringResolver.GetString(358681252)
            ' Each map is searched for again on every row; the criteria do not involve the row, so
            ' the same map is found each time.
            Dim mde3 As ClientFieldMap = ste.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(stea, ResourceStringResolver.GetString(358681155))))
            If Not mde3 Is Nothing Then
                Try
                    ' There is no Source check here, so a map without Source throws inside the Try
                    ' and leaves tessera empty.
                    tessera = rw(mde3.Source.indice).Value.TextValue
                Catch ex As Exception
                    tessera = String.Empty
                End Try
            End If

            Dim indirizzo As String = String.Empty
            Dim ins As Session = CType(mapCollection, XPBaseCollection).Session
            Dim ina As String = ResourceStringResolver.GetString(358681252)
            Dim mde4 As ClientFieldMap = ins.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(ina, ResourceStringResolver.GetString(358682648))))
            If Not mde4 Is Nothing Then
                Try
                    indirizzo = rw(mde4.Source.indice).Value.TextValue
                Catch ex As Exception
                    indirizzo = String.Empty
                End Try
            End If

            Dim sppdv As String = String.Empty
            Dim dt As Session = CType(mapCollection, XPBaseCollection).Session
            Dim edt As String = ResourceStringResolver.GetString(358681252)
            Dim md6 As ClientFieldMap = CType(dt.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(edt, ResourceStringResolver.GetString(358682632)))), ClientFieldMap)
            If Not md6 Is Nothing Then
                Try
                    ' Numeric cells are turned to text with NumericValue.ToString, so a number
                    ' 20100 becomes "20100". Other cells use their TextValue.
                    If rw(md6.Source.indice).Value.IsNumeric Then
                        sppdv = rw(md6.Source.indice).Value.NumericValue.ToString
                    Else
                        sppdv = rw(md6.Source.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim ctt As String = String.Empty
            Dim ctts As Session = CType(mapCollection, XPBaseCollection).Session
            Dim cttsa As String = ResourceStringResolver.GetString(358681252)
            Dim md8 As ClientFieldMap = CType(ctts.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(cttsa, ResourceStringResolver.GetString(358681013)))), ClientFieldMap)
            If Not md8 Is Nothing Then
                Try
                    ctt = rw(md8.Source.indice).Value.TextValue
                Catch ex As Exception
                End Try
            End If

            Dim lsdsa As String = String.Empty
            Dim lsdssa As Session = CType(mapCollection, XPBaseCollection).Session
            Dim ccmse As String = ResourceStringResolver.GetString(358681252)
            Dim md7 As ClientFieldMap = CType(lsdssa.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(ccmse, ResourceStringResolver.GetString(358682723)))), ClientFieldMap)
            If Not md7 Is Nothing Then
                Try
                    ' The cell text is passed with 4 to DateFormatter.Truncate; any exception
                    ' leaves lsdsa empty.
                    lsdsa = DateFormatter.Truncate(rw(md7.Source.indice).Value.TextValue, 4)
                Catch ex As Exception
                End Try
            End If

            Dim fmm As String = String.Empty
            Dim fmms As Session = CType(mapCollection, XPBaseCollection).Session
            Dim fmmc As String = ResourceStringResolver.GetString(358681252)
            Dim md9 As ClientFieldMap = fmms.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(fmmc, ResourceStringResolver.GetString(358681017))))
            If Not md9 Is Nothing Then
                Try
                    If Not md9.Source Is Nothing Then
                        fmm = rw(md9.Source.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim fsmd As String = String.Empty
            Dim fsmds As Session = CType(mapCollection, XPBaseCollection).Session
            Dim egcdsw As String = ResourceStringResolver.GetString(358681252)
            Dim fsm As ClientFieldMap = fsmds.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(egcdsw, ResourceStringResolver.GetString(358680978))))
            If Not fsm Is Nothing Then
                Try
                    If Not fsm.Source Is Nothing Then
                        ' Text is preferred over a number; cells of any other type leave fsmd
                        ' empty.
                        If rw(fsm.Source.indice).Value.IsText Then
                            fsmd = rw(fsm.Source.indice).Value.TextValue
                        ElseIf rw(fsm.Source.indice).Value.IsNumeric Then
                            fsmd = rw(fsm.Source.indice).Value.NumericValue.ToString
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim getn As String = String.Empty
            Dim getns As Session = CType(mapCollection, XPBaseCollection).Session
            Dim egncf As String = ResourceStringResolver.GetString(358681252)
            Dim md11 As ClientFieldMap = getns.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(egncf, ResourceStringResolver.GetString(358685973))))
            If Not md11 Is Nothing Then
                Try
                    If Not md11.Source Is Nothing Then
                        getn = rw(md11.Source.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim ss As String = String.Empty
            Dim mp As Session = CType(mapCollection, XPBaseCollection).Session
            Dim egcs As String = ResourceStringResolver.GetString(358681252)
            Dim md10 As ClientFieldMap = mp.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(egcs, ResourceStringResolver.GetString(358680960))))
            If Not md10 Is Nothing Then
                Try
                    If Not md10.Source Is Nothing Then
                        ss = rw(md10.Source.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim cfez As String = String.Empty
            Dim egcdfsw As Session = CType(mapCollection, XPBaseCollection).Session
            Dim egcsdw As String = ResourceStringResolver.GetString(358681252)
            Dim fcfz As ClientFieldMap = egcdfsw.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(egcsdw, ResourceStringResolver.GetString(358681075))))
            If Not fcfz Is Nothing Then
                Try
                    If Not fcfz.Source Is Nothing Then
                        cfez = rw(fcfz.Source.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim fsms As String = String.Empty
            Dim fscmss As Session = CType(mapCollection, XPBaseCollection).Session
            Dim fscmssac As String = ResourceStringResolver.GetString(358681252)
            Dim fsmss As ClientFieldMap = fscmss.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(fscmssac, ResourceStringResolver.GetString(358681059))))
            If Not fsmss Is Nothing Then
                Try
                    If Not fsmss.Source Is Nothing Then
                        fsms = rw(fsmss.Source.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim gid As String = String.Empty
            Dim gsis As Session = CType(mapCollection, XPBaseCollection).Session
            Dim egs As String = ResourceStringResolver.GetString(358681252)
            Dim md12 As ClientFieldMap = gsis.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(egs, ResourceStringResolver.GetString(358681047))))
            If Not md12 Is Nothing Then
                Try
                    If Not md12.Source Is Nothing Then
                        gid = rw(md12.Source.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim dnn As Date = Date.MinValue
            Dim dnnsc As Session = CType(mapCollection, XPBaseCollection).Session
            Dim dnnscsw As String = ResourceStringResolver.GetString(358681252)
            Dim md13 As ClientFieldMap = dnnsc.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(dnnscsw, ResourceStringResolver.GetString(358680887))))
            If Not md13 Is Nothing Then
                Try
                    If Not md13.Source Is Nothing Then
                        ' A real date cell is used directly, and text is parsed with Date.Parse
                        ' using the current culture. A parse failure resets dnn to Date.MinValue,
                        ' which later means no date.
                        If rw(md13.Source.indice).Value.IsDateTime Then
                            dnn = rw(md13.Source.indice).Value.DateTimeValue
                        ElseIf rw(md13.Source.indice).Value.IsText Then
                            dnn = Date.Parse(rw(md13.Source.indice).Value.TextValue)
                        End If
                    End If
                Catch ex As Exception
                    dnn = Date.MinValue
                End Try
            End If

            Dim pec As String = String.Empty
            Dim pecs As Session = CType(mapCollection, XPBaseCollection).Session
            Dim egcsw As String = ResourceStringResolver.GetString(358681252)
            Dim md14 As ClientFieldMap = pecs.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(egcsw, ResourceStringResolver.GetString(358680865))))
            If Not md14 Is Nothing Then
                Try
                    If Not md14.Source Is Nothing Then
                        pec = rw(md14.Source.indice).Value.TextValue
                    End If
                Catch ex As Exception
                End Try
            End If

            Dim img As String = String.Empty
            Dim imgd As Session = CType(mapCollection, XPBaseCollection).Session
            Dim imgsc As String = ResourceStringResolver.GetString(358681252)
            Dim md16 As ClientFieldMap = imgd.FindObject(Of ClientFieldMap)((CriteriaOperator.Parse(imgsc, ResourceStringResolver.GetString(358680855))))
            If Not md16 Is Nothing Then
                Try
                    If Not md16.Source Is Nothing Then
                        ' The TextValue has one resource string replaced by another before it is
                        ' stored as the note.
                        img = rw(md16.Source.indice).Value.TextValue.Replace(ResourceStringResolver.GetString(358680858), ResourceStringResolver.GetString(358635765))
                    End If
                Catch ex As Exception
                End Try
            End If

            ' The object is created in the map collection's session. cSQL is advanced before Save,
            ' so a row that fails to save still uses up an id. Starting at 100: row 1 saves as
            ' 100, row 2 with a blank required cell is skipped, row 3 gets 101 but fails to save,
            ' and row 4 gets 102.
            Dim cst As impClienti = New impClienti(CType(mapCollection, XPBaseCollection).Session)
            cst.gid = System.Guid.NewGuid
            cst.idCliente = cSQL
            cSQL = cSQL + 1
            cst.descrizione = descrizione
            cst.descrizione1 = descrizione1
            cst.tessera = tessera
            cst.indirizzo = indirizzo
            cst.cap = sppdv
            cst.city = ctt
            cst.provincia = lsdsa
            cst.cf = fmm
            cst.piva = fsmd
            cst.iban = getn
            cst.telefono = ss
            cst.email = fsms
            cst.cellulare = cfez
            cst.nomeRiferimento = gid
            ' When no usable date was read, dataDiNascita is left at the value the new object
            ' already has.
            If dnn <> Date.MinValue Then cst.dataDiNascita = dnn
            cst.PEC = pec
            cst.note = img
            ' Only objects that save without error join importedClients. A failed save records the
            ' row without painting any cell.
            Try
                cst.Save()
                importedClients.Add(cst)
            Catch ex As Exception
                rejectedRows.Add(rw)
            End Try
        Next

        ' When nothing was saved, the wait form is closed, an information box is shown, and OK is
        ' returned without opening the dialog, so importedCount keeps its earlier value.
        If importedClients.Count = 0 Then
            Startup.GetMainForm().CloseWaitForm()
            DevExpress.XtraEditors.XtraMessageBox.Show(ResourceStringResolver.GetString(358680834), ResourceStringResolver.GetString(358681207), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return System.Windows.Forms.DialogResult.OK
        End If

        Startup.GetMainForm().CloseWaitForm()
        ' The dialog works on the staging collection. Its imported count is read after ShowDialog
        ' returns and before the Using block disposes the form.
        Dim msgf As ClientImportForm = New ClientImportForm
        Using msgf
            msgf.BindClients(importedClients)
            Dim ok As System.Windows.Forms.DialogResult = msgf.ShowDialog(parentForm)
            importedCount = msgf.GetImportedCount()
            Return ok
        End Using

    End Function

    ''' <summary>
    ''' Returns the field itself rather than a copy, so changes made by the caller show up in later
    ''' calls and Import keeps appending to the same list.
    ''' </summary>
    Public Function GetRejectedRows() As List(Of DevExpress.Spreadsheet.Row)
        Return Me.rejectedRows
    End Function

    ''' <summary>
    ''' Joins a resource header string, a line break, and a second resource format filled with
    ''' importedCount.
    ''' </summary>
    Public Function BuildReport() As String
        Dim sb As StringBuilder = New StringBuilder(ResourceStringResolver.GetString(358680929))
        sb.AppendLine()
        sb.AppendLine(String.Format(ResourceStringResolver.GetString(358680754), Me.importedCount))
        Return sb.ToString
    End Function

End Class
