' Dialog for one msgTemplate record, new or existing. The constructor binds Templates to the
' record's own session, adds the record, and sets title and date captions. ConfirmDialog either
' defers to the supplied check handler or, with none, stamps and saves a new record itself.
Imports System.Data.SqlClient
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports CALTEVEX.COM
Imports System
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraEditors.Repository

Public NotInheritable Class TemplateEditForm

    ' Message texts the code names; as in StringConstants.vb, each holds its own name.
    Private Const int_luler As String = "int_luler"
    Private Const nlm_02_0010 As String = "nlm_02_0010"
    Private Const codice_che_mi_ricorda_dove_sto_nell_ID As String = "codice_che_mi_ricorda_dove_sto_nell_ID"
    Private Const nlm_01_0006 As String = "nlm_01_0006"

    Private ReadOnly objMain As CALTEVEX.COM.dati.msgTemplate

    Friend Sub New(ByVal muo As CALTEVEX.COM.dati.msgTemplate, delegato As RecordCheckHandler)
        ' This call is required by the designer.
        InitializeComponent()

        Templates.Session = muo.Session


        objMain = muo
        DataSession = muo.Session

        Validator = delegato

        Templates.Add(objMain)

        ' An empty gid marks an unsaved record, so both date captions show the current time.
        If (objMain.gid = Guid.Empty) Then
            Me.Text = int_luler & nlm_02_0010 & codice_che_mi_ricorda_dove_sto_nell_ID
            SetDateCaptions(DateTime.Now, DateTime.Now)
        Else
            SetDateCaptions(objMain.dataCreazione, objMain.dataUltimaModifica)
            Me.Text = "Modifica dati"
        End If

    End Sub

    Protected Friend Overrides Sub ConfirmDialog()
        If Not Validator Is Nothing Then
            ' Starts False, so the base confirmation runs only if standard is True after the
            ' handler call.
            Dim standard As Boolean = False
            Validator.Invoke(objMain, standard)
            If standard Then
                MyBase.ConfirmDialog()
            End If

        Else

            ' Without a handler, only records with an empty gid are accepted; any other throws.
            If objMain.gid <> Guid.Empty Then
                Throw New Exception("Il dato non è valido")
            End If

            Try
                With objMain
                    .gid = Guid.NewGuid()
                    .dataCreazione = DateTime.Now
                    .dataUltimaModifica = DateTime.Now
                    .Save()
                End With
                DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Restoring the empty gid lets a later confirm pass the check above and retry the
                ' save.
                objMain.gid = Guid.Empty
                XtraMessageBox.Show(nlm_01_0006)
            End Try
        End If

    End Sub

End Class
