' Shows a grid of staged size rows and, on OK, copies each one into a new persistent taglia
' record. LoadSizes must be called first to bind the collection and hide the key columns. The OK
' handler validates the whole grid before writing anything, then saves each row on its own and
' collects the descriptions of rows that fail. Afterwards the caller reads the dialog result,
' GetSavedCount and GetResultMessage.
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati
Imports CaltevexCom.memMaps
Imports DevExpress.XtraEditors
Imports System.Text

Public NotInheritable Class SizeImportForm
    Inherits MainForm
#Region "variabili"
    Dim nInserted As Integer
    Dim sError As String
    Private mDatasource As XPCollection(Of impTaglia)
    Dim _selectedValue As Integer = -1
#End Region
    Public Sub New()
        InitializeComponent()
    End Sub

#Region "public"


    Friend Sub LoadSizes(ByVal src As XPCollection(Of impTaglia))
        mDatasource = src
        GridControl1.DataSource = src
        ' ForceInitialize builds the grid columns now, so the Columns lookups below find them.
        GridControl1.ForceInitialize()

        Me.Text = "Importazione tabella Taglia"
        GridView1.Columns(impConst.sGid2).Visible = False
        GridView1.Columns(impConst.sSegno).Visible = False
        GridView1.Columns(impTaglia.sGidSistema).Visible = False
    End Sub

    ''' <summary>
    ''' Rejects the whole import with a message if any row has a negative ordering value or a
    ''' Nothing or empty description. In that case nothing is written.
    ''' </summary>
    Private Function validate() As Boolean
        Dim xpcISValue As XPCollection(Of impTaglia)

        xpcISValue = CType(GridControl1.DataSource, XPCollection(Of impTaglia))

        Dim qOrdinamento = From ec As impTaglia In xpcISValue
                    Where ec.ordinamento < 0
                    Select ec.descrizione

        If qOrdinamento.Count > 0 Then
            XtraMessageBox.Show("verificare i valori letti della colonna ordinamento", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Dim q = From ec As impTaglia In xpcISValue
            Where ec.descrizione Is Nothing OrElse ec.descrizione.Length < 1
            Select ec.descrizione

        If q.Count > 0 Then
            XtraMessageBox.Show("attenzione, ci sono alcuni record privi di descrizione", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True
    End Function

    Private Sub btOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton_ok.Click
        Dim slistError As New StringBuilder
        Dim xpIS As impTaglia
        Dim _err As Boolean
        Dim r As taglia

        ' The counter restarts at zero on every OK click.
        nInserted = 0


        If Not validate() Then
            Exit Sub
        End If

        _err = False
        ' Each click opens its own Session. Every r.Save() persists straight away, so rows saved
        ' before a later failure stay saved.
        Using s As New Session

            For Each xpIS In CType(GridControl1.DataSource, XPCollection(Of impTaglia))
                Try
                    r = New taglia(s)
                    r.gid = xpIS.gid
                    r.dataCreazione = Date.Now
                    r.dataUltimaModifica = Date.Now
                    r.descrizione = xpIS.descrizione
                    r.ordinamento = xpIS.ordinamento

                    Dim sist = s.GetObjectByKey(Of tgSistema)(xpIS.gidSistema)

                    ' When no system matches the key, an error dialog is shown, but the record is
                    ' still saved without a system and counted.
                    If sist IsNot Nothing Then
                        r.sistema = sist
                    Else
                        Dim reporter As New ErrorReporter(impConst.sGidSistema, Nothing, String.Format("manca il sistema per il record con la descrizione {0} nella tabella {1}", xpIS.descrizione, impTaglia.nomeTabella))
                        reporter.ShowErrorDialog(True)
                    End If

                    r.Save()

                    nInserted = nInserted + 1
                Catch ex_c As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
                    XtraMessageBox.Show("il record con la descrizione " + xpIS.descrizione + " e' gia' presente", "chiave unica", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    _err = True
                    slistError.Append(xpIS.descrizione + vbCrLf)
                Catch ex As Exception
                    slistError.Append(xpIS.descrizione + vbCrLf)
                    _err = True
                End Try
                ' The staged row is saved only when its copy succeeded. Resetting _err confines a
                ' failure to its own row.
                If Not _err Then
                    xpIS.Save()
                End If
                _err = False
            Next
        End Using

        ' The result message is set even when the failure list is empty.
        sError = "seguenti record non importati" + vbCrLf + slistError.ToString

        ' Any failed row gives Abort. For example, three rows with one duplicate give Abort with a
        ' saved count of 2.
        If slistError.ToString.Length > 0 Then
            DialogResult = Windows.Forms.DialogResult.Abort
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Public Function GetSavedCount() As Integer
        Return nInserted
    End Function

    Public Sub SetSavedCount(ByVal xx As Integer)
        nInserted = xx
    End Sub

    Public Function GetResultMessage() As String
        Return sError
    End Function
#End Region

    Private Sub SizeImportForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Closes the wait form shown by the main form once this form is on screen.
        Startup.GetMainForm().CloseWaitForm()
    End Sub
End Class
