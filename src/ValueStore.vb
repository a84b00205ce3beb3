' Keeps named settings as byte arrays in tINI records through XPO. Each typed Save method turns
' its value into bytes (BitConverter, UTF-8 text or DecimalByteConverter) and hands them to
' SaveValue or SaveValueForStation. Those find the record by name, or by name and station key,
' create it if absent, and commit. The matching Load method reads the raw value through LoadValue
' or LoadValueForStation and decodes it with the inverse conversion, returning the caller's
' default when no record exists. A value must therefore be read with the same typed pair that
' wrote it, and only the Decimal pair is scoped to a station. StationSettings is an exception type
' with a fixed resource message.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Text
Imports CALTEVEX.COM.dati

Public NotInheritable Class ValueStore

    ''' <summary>
    ''' Returns the raw valore of the tINI record matched by the resource criteria with a as its
    ''' parameter, or Nothing when no record matches; the typed loaders treat Nothing as "return the
    ''' default". Jumping to PROSEGUI leaves the Using block, so the session is still disposed on
    ''' that path.
    ''' </summary>
    Friend Shared Function LoadValue(a As String, ByRef e As Object) As Object
        ' call ------------------------------------------------------------------
        Dim uow As New Session
        ' ==========================================================
        '   T Y P E S
        ' ----------------------------------------------------------
        Dim value As Object
        ' ==========================================================
        '   C O D E
        ' ----------------------------------------------------------


        Using uow
            ' ############################
            Dim i_key = uow.FindObject(Of tINI)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358694267), a))
            ' ############################
            If i_key Is Nothing Then
                value = Nothing
                GoTo PROSEGUI
            End If
            ' ############################2
            e = e
            value = i_key.valore
            ' -----------------------------------
        End Using
        ' ==========================================================
        '   R E S U L T
        ' ----------------------------------------------------------
PROSEGUI:
        Return value
        ' -------------------
    End Function

    ''' <summary>
    ''' Same lookup as LoadValue, but the criteria take both the name a and the station key g, so
    ''' the match also depends on the station.
    ''' </summary>
    Friend Shared Function LoadValueForStation(a As String, ByRef e As Object, g As Guid) As Object
        ' call ------------------------------------------------------------------
        Dim uow As New Session
        ' ==========================================================
        '   T Y P E S
        ' ----------------------------------------------------------
        Dim value As Object
        ' ==========================================================
        '   C O D E
        ' ----------------------------------------------------------


        Using uow
            ' ############################
            Dim i_key = uow.FindObject(Of tINI)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358694252), a, g))
            ' ############################
            If i_key Is Nothing Then
                value = Nothing
                GoTo PROSEGUI
            End If
            ' ############################2
            e = e
            value = i_key.valore
            ' -----------------------------------
        End Using
        ' ==========================================================
        '   R E S U L T
        ' ----------------------------------------------------------
PROSEGUI:
        Return value
        ' -------------------
    End Function

    Friend Shared Function LoadBool(a As String, ByRef e As Boolean) As Boolean
        Dim i_nomePar As String = a
        Dim i_out As Object
        ' call
        i_out = LoadValue(i_nomePar, New Object)
        ' result
        If i_out Is Nothing Then Return e
        ' SaveBool writes a single byte, and ToBoolean reads byte 0, where any nonzero byte gives
        ' True. If the stored value is not a byte array, the conversion at this call throws.
        Return BitConverter.ToBoolean(i_out, 0)
    End Function

    Friend Shared Function LoadString(a As String, ByRef e As String) As String
        Dim peNOMEinilNOMEsezione As String = a
        Dim i_out As Object
        ' call
        i_out = LoadValue(peNOMEinilNOMEsezione, New Object)
        ' result
        If i_out Is Nothing Then Return e
        ' -----------------------------------
        Dim encoding As New UTF8Encoding
        ' Inverse of SaveString. An empty stored array decodes to an empty string rather than the
        ' default; only a missing record returns e.
        Return encoding.GetString(i_out)
        ' -------------------
    End Function

    Friend Shared Function LoadShort(a As String, ByRef e As Short) As Short
        Dim i_nomePar As String = a
        Dim i_out As Object
        ' call
        i_out = LoadValue(i_nomePar, New Object)
        ' result
        If i_out Is Nothing Then Return e
        ' Reads the first two bytes in machine byte order. For example, 258 saved on a
        ' little-endian machine as {2,1} comes back as 2 + 1*256 = 258.
        Return BitConverter.ToInt16(i_out, 0)
    End Function

    Friend Shared Function LoadInt(a As String, ByRef e As Integer) As Integer
        Dim i_nomePar As String = a
        Dim i_out As Object
        ' call
        i_out = LoadValue(i_nomePar, New Object)
        ' result
        If i_out Is Nothing Then Return e
        ' Reads four bytes written by SaveInt; for example, -1 is stored as {255,255,255,255}.
        Return BitConverter.ToInt32(i_out, 0)
    End Function

    ''' <summary>
    ''' SaveDateTime stores only Ticks, so the Kind bits in FromBinary's input are zero and the date
    ''' comes back with Kind Unspecified. For example, a Local 12:00 is read as an unspecified 12:00
    ''' with the same ticks.
    ''' </summary>
    Friend Shared Function LoadDateTime(a As String, ByRef e As Date) As Date
        Dim i_nomePar As String = a
        Dim i_out As Object
        ' call
        i_out = LoadValue(i_nomePar, New Object)
        ' result
        If i_out Is Nothing Then Return e
        ' -----------------------------------
        Return Date.FromBinary(BitConverter.ToInt64(i_out, 0))
        ' -------------------
    End Function

    ''' <summary>
    ''' Decimal settings are read per station through key g and decoded by DecimalByteConverter, the
    ''' counterpart of SaveDecimal.
    ''' </summary>
    Friend Shared Function LoadDecimal(a As String, ByRef e As Decimal, g As Guid) As Decimal
        Dim peNOMEinilNOMEsezione As String = a
        Dim i_out As Object
        ' call
        i_out = LoadValueForStation(peNOMEinilNOMEsezione, New Object, g)
        ' result
        If i_out Is Nothing Then Return e
        ' -----------------------------------
        Return DecimalByteConverter.BytesToDecimal(i_out)
        ' -------------------
    End Function

    Friend Shared Function LoadGuid(a As String, ByRef e As Guid) As Guid
        Dim peNOMEinilNOMEsezione As String = a
        Dim i_out As Object
        ' call
        i_out = LoadValue(peNOMEinilNOMEsezione, New Object)
        ' result
        If i_out Is Nothing Then Return e
        ' -----------------------------------
        Dim encoding As New UTF8Encoding
        ' The bytes hold the 36-character hyphenated text from Guid.ToString, so parsing the UTF-8
        ' string restores the same Guid. Text not in a Guid format makes the constructor throw
        ' FormatException.
        Dim i_g As New Guid(encoding.GetString(i_out))
        Return i_g
    End Function

    ''' <summary>
    ''' Removes the record matched by name, and an absent name is a no-op. The deletion reaches the
    ''' database only at CommitChanges on the unit of work.
    ''' </summary>
    Friend Shared Sub DeleteValue(a As String)
        ' call ------------------------------------------------------------------
        Dim uow As New UnitOfWork
        ' ==========================================================
        '   C O D E
        ' ----------------------------------------------------------
        Using uow
            ' ###########################
            Dim i_key = uow.FindObject(Of tINI)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358694267), a))
            ' ###########################
            If i_key Is Nothing Then GoTo PROSEGUI
            ' ###########################
            i_key.Delete()
            uow.CommitChanges()
PROSEGUI:
            ' ===========================================================
        End Using
    End Sub

    ''' <summary>
    ''' Uses the same criteria and parameters as LoadValueForStation, so it targets the record that
    ''' method would read; when none matches it does nothing.
    ''' </summary>
    Friend Shared Sub DeleteValueForStation(a As String, g As Guid)
        ' call ------------------------------------------------------------------
        Dim uow As New Session
        ' ==========================================================
        '   C O D E
        ' ----------------------------------------------------------
        Using uow
            uow.GetObjectByKey(Of postazioni)(g)

            ' ############################
            Dim i_key = uow.FindObject(Of tINI)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358694252), a, g))
            ' ############################
            If i_key Is Nothing Then
                GoTo PROSEGUI
            End If
            ' ############################
            i_key.Delete()
PROSEGUI:
            ' -----------------------------------
        End Using
    End Sub

    ''' <summary>
    ''' Upsert by name. An existing record keeps its gid, name and creation date, and only valore
    ''' and the modification time change. A new record gets a fresh gid and both timestamps. All
    ''' changes go to the database together at CommitChanges.
    ''' </summary>
    Friend Shared Sub SaveValue(a As String, e As Object)
        Try
            Using uow As New UnitOfWork
                ' ##################################################

                Dim i_key = uow.FindObject(Of tINI)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358694267), a))

                ' ##################################################
                If i_key Is Nothing Then
                    ' -------------------------
                    i_key = New tINI(uow)
                    i_key.gid = Guid.NewGuid
                    ' -----------------------------
                    i_key.nome = a
                    i_key.dataCreazione = Date.Now
                End If
                i_key.valore = e
                i_key.dataUltimaModifica = Date.Now
                i_key.Save()
                uow.CommitChanges()
            End Using
        Catch
            ' In debug mode, Stop breaks into the debugger before the bare Throw rethrows the
            ' original exception with its stack trace.
            If AppPaths.IsDebugMode Then Stop
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Upsert keyed by name and station g. A new record is linked to the postazioni object whose
    ''' key is g, while an existing record keeps its link.
    ''' </summary>
    Friend Shared Sub SaveValueForStation(a As String, e As Object, g As Guid)
        Try
            Using uow As New UnitOfWork
                ' ##################################################

                Dim i_key = uow.FindObject(Of tINI)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358694218), a, g))

                ' ##################################################
                If i_key Is Nothing Then
                    ' -------------------------
                    i_key = New tINI(uow)
                    i_key.gid = Guid.NewGuid
                    ' -----------------------------
                    i_key.nome = a
                    i_key.dataCreazione = Date.Now
                    i_key.postazione = uow.GetObjectByKey(Of postazioni)(g)
                End If
                i_key.valore = e
                i_key.dataUltimaModifica = Date.Now
                i_key.Save()
                uow.CommitChanges()
            End Using
        Catch
            If AppPaths.IsDebugMode Then Stop
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' GetBytes(Boolean) yields one byte, 1 for True and 0 for False, which LoadBool reads back.
    ''' </summary>
    Friend Shared Sub SaveBool(a As String, e As Boolean)
        ' call -------------
        Dim ws As Object = BitConverter.GetBytes(e)
        SaveValue(a, ws)
    End Sub

    ''' <summary>
    ''' The text is stored as UTF-8, so a character such as "è" takes two bytes. A Nothing string
    ''' makes GetBytes throw before anything is saved.
    ''' </summary>
    Friend Shared Sub SaveString(a As String, e As String)
        Dim encoding As New UTF8Encoding
        Dim bytes As Object = encoding.GetBytes(e)
        ' call -------------
        SaveValue(a, bytes)
    End Sub

    ''' <summary>
    ''' Stores two bytes in machine byte order, read back by LoadShort.
    ''' </summary>
    Friend Shared Sub SaveShort(a As String, e As Short)
        Dim i_ws As Object = BitConverter.GetBytes(e)
        ' call -------------
        SaveValue(a, i_ws)
    End Sub

    ''' <summary>
    ''' Stores four bytes in machine byte order, which must match what LoadInt reads.
    ''' </summary>
    Friend Shared Sub SaveInt(a As String, e As Integer)
        Dim i_ws As Object = BitConverter.GetBytes(e)
        ' call -------------
        SaveValue(a, i_ws)
    End Sub

    ''' <summary>
    ''' Only the 8-byte Ticks value is stored, not the Kind, which is why LoadDateTime cannot
    ''' restore it.
    ''' </summary>
    Friend Shared Sub SaveDateTime(a As String, ByRef e As Date)
        Dim i_ws As Object = BitConverter.GetBytes(e.Ticks)
        ' call -------------
        SaveValue(a, i_ws)
    End Sub

    ''' <summary>
    ''' Stored as 36 UTF-8 text bytes rather than the 16 raw Guid bytes, and LoadGuid parses the
    ''' text back.
    ''' </summary>
    Friend Shared Sub SaveGuid(a As String, e As Guid)
        Dim encoding As New UTF8Encoding
        Dim bytes As Object = encoding.GetBytes(e.ToString)
        ' call -------------
        SaveValue(a, bytes)
    End Sub

    ''' <summary>
    ''' The only typed save bound to a station. The byte layout from DecimalToBytes must match
    ''' BytesToDecimal in LoadDecimal.
    ''' </summary>
    Friend Shared Sub SaveDecimal(a As String, e As Decimal, g As Guid)
        Dim bytes As System.Object = DecimalByteConverter.DecimalToBytes(e)
        SaveValueForStation(a, bytes, g)
    End Sub
End Class

''' <summary>
''' Exception whose message comes from a fixed resource string; the constructor takes no arguments,
''' so every instance carries the same message.
''' </summary>
Public NotInheritable Class StationSettings
    Inherits AppException2

    Public Sub New()
        MyBase.New(ResourceStringResolver.GetString(358618832))
    End Sub
End Class
