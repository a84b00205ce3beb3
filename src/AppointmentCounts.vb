' Counts a client's appointments that start after a cutoff set GetRetryCount() months before
' today, either all of them or only those flagged noShow; both functions return -1 when the client
' has no appointments.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports CALTEVEX.DAL
Imports CALTEVEX.COM.dati
Imports CALTEVEX.COM.classi
Imports CALTEVEX.COM.interfacce

Module AppointmentCounts

    Function CountAppointmentsSince(ByVal cliente As cliente) As Integer
        If cliente.appuntamenti.Count > 0 Then
            ' If GetRetryCount returns 6, the cutoff is midnight six months ago, and the strict
            ' comparison excludes appointments starting exactly then.
            Dim dataValidita As Date = DateAdd(DateInterval.Month, -AppHelpers.GetRetryCount(), Today)
            Dim numeroGiorniStorico As Integer = (From a In cliente.appuntamenti Where a.dataInizio > dataValidita Select a).Count
            Return numeroGiorniStorico
        End If
        ' -1 separates a client with no appointments from one whose appointments all predate the
        ' cutoff, which yields 0.
        Return -1
    End Function

    Function CountAttendedAppointmentsSince(ByVal cliente As cliente) As Integer
        If cliente.appuntamenti.Count > 0 Then
            Dim dataValidita As Date = DateAdd(DateInterval.Month, -AppHelpers.GetRetryCount(), Today)
            ' Uses the same window as CountAppointmentsSince, but counts only appointments whose
            ' noShow is True.
            Dim numeroGiorniStorico As Integer = (From a In cliente.appuntamenti Where a.dataInizio > dataValidita AndAlso a.noShow = True Select a).Count
            Return numeroGiorniStorico
        End If
        Return -1
    End Function

End Module
