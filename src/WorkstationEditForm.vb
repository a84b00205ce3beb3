' Edits a postazioni record within that record's own XPO session. The constructor ties the form's
' collection and data session to that session and sets up the captions and layout. Confirmation
' passes the record through the supplied check handler before handing off to the base
' confirmation.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports CALTEVEX.COM.ALL
Imports CALTEVEX.COM.dec
Imports CALTEVEX.COM.rec
Imports DevExpress.Xpo
Imports CALTEVEX.COM
Imports CALTEVEX.COM.camere
Imports CALTEVEX.COM.dati
Imports DevExpress.XtraLayout

Public NotInheritable Class WorkstationEditForm

    Private Sub Me_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        NameEdit.Focus()
    End Sub
    Private ReadOnly Workstation As postazioni
    Friend Sub New(ByVal record As postazioni, ByVal checkHandler As RecordCheckHandler)
        '--------------------
        InitializeComponent()
        '--------------------
        Collection.Session = CType(record, DevExpress.Xpo.PersistentBase).Session
        Me.Workstation = record
        Me.DataSession = CType(record, DevExpress.Xpo.PersistentBase).Session
        Me.Validator = checkHandler
        '--------------------
        Collection.Add(Me.Workstation) ' Cerco di dare un CORPO all'UNITOFWORK
        '--------------------
        If Me.Workstation.gid = System.Guid.Empty Then
            Throw New System.Exception("ln:66")
        End If
        '--------------------
        Me.SetDateCaptions(Me.Workstation.dataCreazione, Me.Workstation.dataUltimaModifica)
        '--------------------
        Me.Text = "Area di lavoro"
        ' If these layout tweaks fail, for example because no control has that name, the error is
        ' ignored and the form still opens.
        Try
            Dim layout As DevExpress.XtraDataLayout.DataLayoutControl = CType(Me.Controls("DataLayoutControl1"), DevExpress.XtraDataLayout.DataLayoutControl)
            layout.OptionsView.HighlightFocusedItem = True
            layout.OptionsView.AllowHotTrack = True
        Catch : End Try
    End Sub
    Protected Friend Overrides Sub ConfirmDialog()
        If (Me.Validator IsNot Nothing) Then
            ' rp starts False, so confirmation goes ahead only if the handler sets it to True.
            Dim rp As Boolean = False
            Me.Validator(Me.Workstation, rp)
            If rp Then
                MyBase.ConfirmDialog()
            End If
        Else
            ' Confirming without a check handler raises an error instead of skipping the check.
            Throw New System.Exception("ln:95")
        End If
    End Sub

End Class
