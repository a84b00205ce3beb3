''' <summary>
''' Edits one company record, taking the first entry of Records or creating and adding one, then
''' stamps its identity and dates and saves it on confirmation.
''' </summary>
Public NotInheritable Class DataEntryForm
    Inherits ToolbarForm

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        If Records.Count = 0 Then
            m_azi = New dati.Company(GetSession())
            Records.Add(m_azi)
        Else
            m_azi = Records(0)
        End If

        SetDateCaptions(m_azi.dataCreazione, m_azi.dataUltimaModifica)
    End Sub
    Protected Friend Overrides Sub ConfirmDialog()


        ' An empty gid marks a record never saved, so only then are an id and creation date
        ' assigned.
        If m_azi.gid = Guid.Empty Then
            m_azi.gid = Guid.NewGuid
            m_azi.dataCreazione = Date.Now
        End If
        m_azi.dataUltimaModifica = Date.Now

        Try
            m_azi.Save()
            ' Reached only if Save succeeds; any exception is shown in a message instead.
            MyBase.ConfirmDialog()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
