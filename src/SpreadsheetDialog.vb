' Shows a print template workbook in a spreadsheet control and lets the user save it as a new
' file. The dialog closes with OK only after a save has taken place. The constructor loads the
' given path. SaveButton_Click writes the document and sets _changed, which both closing buttons
' read. While it is False, each button asks for confirmation and closes with Cancel. Once it is
' True, OkButton closes with OK and ExitButton closes with Cancel without asking.
Imports DevExpress.XtraEditors

''' <summary>
''' Form di modifica del modello per la stampa
''' </summary>
''' <remarks></remarks>
Partial Public NotInheritable Class SpreadsheetDialog

#Region "Fields"

    ''' <summary>
    ''' Becomes True only after SaveDocument returns and is never reset, so one save makes every
    ''' later OK close report OK.
    ''' </summary>
    Private _changed As Boolean = False
    Private _modello As String = String.Empty

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Form di gestione della modifica del modello scelto.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal modello As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me._modello = modello
        ' A load failure is reported through the error dialog and the constructor still completes,
        ' so the form opens anyway.
        Try
            Spreadsheet.LoadDocument(Me._modello)
            ' Fits the widths of columns 0 through 20 of the active sheet to their contents.
            Spreadsheet.ActiveWorksheet.Columns.AutoFit(0, 20)
        Catch ex As Exception
            Dim err As New ErrorReporter(ABMessages.Modello_caricamento_errore, ex, ABMessages.Modello_caricamento_errore_caption)
            err.ShowErrorDialog(True)
        End Try

    End Sub

#End Region

#Region "Events"

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' Confirmation is asked only when nothing was saved. Answering No keeps the dialog open.
        If Not Me._changed Then
            Dim result As System.Windows.Forms.DialogResult
            result = XtraMessageBox.Show(ABMessages.Confirm_view_closing, _
                                         ABMessages.Confirm_view_closing_caption, _
                                         MessageBoxButtons.YesNo, _
                                         MessageBoxIcon.Exclamation)

            If result = System.Windows.Forms.DialogResult.No Then
                Return
            End If
        End If
        DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If Not Me._changed Then
            Dim result As System.Windows.Forms.DialogResult
            result = XtraMessageBox.Show(ABMessages.Confirm_view_closing, _
                                         ABMessages.Confirm_view_closing_caption, _
                                         MessageBoxButtons.YesNo, _
                                         MessageBoxIcon.Exclamation)

            If result = System.Windows.Forms.DialogResult.No Then
                Return
            End If
            ' Without a save, confirming closes with Cancel even though OK was pressed.
            DialogResult = System.Windows.Forms.DialogResult.Cancel
            Return
        End If
        ' Reached only after a save; the caller receives OK.
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click

        Dim sf As New SaveFileDialog
        Try
            sf.Filter = ABMessages.MODELLO_XLS_PROGRAM_DESCRIPTION
            sf.DefaultExt = ABConstants.MODELLO_XLS_EXT
            ' The default extension is appended when the typed name has none.
            sf.AddExtension = True
            sf.FileName = String.Empty
            sf.CheckPathExists = True

            'prendo in considerazione il result
            If (sf.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                Dim myFileName As String = sf.FileName
                'esistenza del file
                If (IO.File.Exists(myFileName)) Then
                    ' Answering No abandons the save and leaves _changed as it was.
                    If (XtraMessageBox.Show(ABMessages.FileName_allready_exist, ABMessages.FileName_allready_exist_caption, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No) Then
                        Return
                    End If
                End If
                Spreadsheet.SaveDocument(myFileName)
                ' Set after the write, so a SaveDocument call that throws is not counted as a
                ' save. That exception is not caught here; the Finally block only disposes the
                ' dialog.
                Me._changed = True
            End If
        Finally
            sf.Dispose()
        End Try

    End Sub

#End Region

End Class
