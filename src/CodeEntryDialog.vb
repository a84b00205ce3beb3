''' <summary>
''' form per l'inserimento di un codice
''' </summary>
Partial Public NotInheritable Class CodeEntryDialog
    Inherits MainForm

    ''' <summary>
    ''' costruttore
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CodeEntryDialog_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' conferma il codice inserito se valido
    ''' </summary>
    Private Sub btnConferma_Click(sender As System.Object, e As System.EventArgs) Handles btnConferma.Click
        ' The text is lowercased first, so the pattern only ever sees lowercase input. Setting OK
        ' closes the modal dialog.
        If ViewHelpers.CreatePatternRegex().IsMatch(ArticoliDocCMB_File.Text.ToLower) Then
            DialogResult = DialogResult.OK
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Inserisci un alias valido", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            ' Deferred so focus returns to the field after the message box and the click handling
            ' have finished.
            BeginInvoke(New MethodInvoker(Sub() LayoutControl1.FocusHelper.FocusElement(LayoutControlItem1, True)))
            Return
        End If
    End Sub

    ''' <summary>
    ''' mostra il form
    ''' </summary>
    Private Sub CodeEntryDialog_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        ' Deferred until the form is visible so the field receives focus.
        BeginInvoke(New MethodInvoker(Sub() LayoutControl1.FocusHelper.FocusElement(LayoutControlItem1, True)))
    End Sub

End Class
