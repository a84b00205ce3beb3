' Checks identification codes and offers a folder chooser, plus two small data helpers. A
' 16-character code must match a pattern, and then a weighted sum taken mod 26 picks the expected
' last letter; an 11-character value is routed to a mod-10 check-digit test. FolderPicker keeps
' one OpenFileDialog as shared state. Setters configure it, every ShowDialog variant funnels into
' ShowDialogForWindow, and the chosen path is read back through GetFileName. Fixed strings such as
' patterns, filters and member names come from ResourceStringResolver by numeric key.
Option Strict On
Option Explicit On
Option Infer On
Imports CALTEVEX.COM.dati

#Region "CODICE FISCALE "

Public NotInheritable Class TaxCodeValidator

    ''' <summary>
    ''' Routine che controlla se il codice che gli passo è un codice fiscale valido.
    ''' Mi restituisce True se è un codice valido.
    ''' </summary>
    ''' <param name="sCodFisc"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Shared Function IsValidTaxCode(ByVal sCodFisc As String) As Boolean
        ' Null or empty input fails at once. An 11-character input is judged only by the VAT
        ' check, and any length other than 11 or 16 fails.
        If String.IsNullOrEmpty(sCodFisc) Then Return False
        If sCodFisc.Length <> 16 Then
            If sCodFisc.Length = 11 Then
                Return IsValidVatNumber(sCodFisc)
            Else
                Return False
            End If
        End If
        ' Uppercasing here matters for the character comparisons and the Select Case below, which
        ' are case-sensitive even though the regex ignores case.
        sCodFisc = sCodFisc.ToUpper()
        Dim Total As Integer
        Dim bCod As Integer
        Dim somma As Integer
        Dim rtn As String

        ' The pattern gate runs before any position arithmetic, so only inputs that match it reach
        ' the sums.
        Dim cf As New System.Text.RegularExpressions.Regex(ResourceStringResolver.GetString(358647803), System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        If Not (cf.IsMatch(sCodFisc) = True) Then
            Return False
        End If
        rtn = String.Empty
        Total = 0
        bCod = 0
        somma = 0
        ' Positions 2, 4, ..., 14 (seven characters) add their distance from "0" when they fall
        ' within the range bounded by the two resource strings, and their distance from "A"
        ' otherwise.
        For pos As Integer = 2 To 14 Step 2
            rtn = Mid(sCodFisc, pos, 1)
            If ResourceStringResolver.GetString(358647789) <= rtn And rtn <= ResourceStringResolver.GetString(358647765) Then
                Total = Total + Asc(rtn) - Asc("0")
            Else
                Total = Total + Asc(rtn) - Asc("A")
            End If
        Next pos
        ' Positions 1, 3, ..., 15 (eight characters) are mapped through a fixed table of weights;
        ' a character that matches no case adds nothing.
        For pos As Integer = 1 To 15 Step 2
            rtn = Mid(sCodFisc, pos, 1)
            Select Case rtn
                Case ResourceStringResolver.GetString(358647789) : bCod = bCod + 1
                Case ResourceStringResolver.GetString(358647773) : bCod = bCod + 0
                Case ResourceStringResolver.GetString(358652020) : bCod = bCod + 5
                Case ResourceStringResolver.GetString(358647749) : bCod = bCod + 7
                Case ResourceStringResolver.GetString(358647757) : bCod = bCod + 9
                Case ResourceStringResolver.GetString(358647605) : bCod = bCod + 13
                Case ResourceStringResolver.GetString(358647613) : bCod = bCod + 15
                Case ResourceStringResolver.GetString(358647589) : bCod = bCod + 17
                Case ResourceStringResolver.GetString(358647597) : bCod = bCod + 19
                Case ResourceStringResolver.GetString(358647765) : bCod = bCod + 21
                Case ResourceStringResolver.GetString(358647573) : bCod = bCod + 1
                Case ResourceStringResolver.GetString(358647581) : bCod = bCod + 0
                Case ResourceStringResolver.GetString(358640600) : bCod = bCod + 5
                Case ResourceStringResolver.GetString(358639838) : bCod = bCod + 7
                Case ResourceStringResolver.GetString(358647557) : bCod = bCod + 9
                Case ResourceStringResolver.GetString(358647565) : bCod = bCod + 13
                Case ResourceStringResolver.GetString(358647669) : bCod = bCod + 15
                Case ResourceStringResolver.GetString(358647677) : bCod = bCod + 17
                Case ResourceStringResolver.GetString(358647653) : bCod = bCod + 19
                Case ResourceStringResolver.GetString(358647661) : bCod = bCod + 21
                Case ResourceStringResolver.GetString(358647637) : bCod = bCod + 2
                Case ResourceStringResolver.GetString(358647645) : bCod = bCod + 4
                Case ResourceStringResolver.GetString(358647621) : bCod = bCod + 18
                Case ResourceStringResolver.GetString(358647629) : bCod = bCod + 20
                Case ResourceStringResolver.GetString(358647477) : bCod = bCod + 11
                Case ResourceStringResolver.GetString(358647485) : bCod = bCod + 3
                Case ResourceStringResolver.GetString(358647461) : bCod = bCod + 6
                Case ResourceStringResolver.GetString(358647469) : bCod = bCod + 8
                Case ResourceStringResolver.GetString(358640473) : bCod = bCod + 12
                Case ResourceStringResolver.GetString(358647445) : bCod = bCod + 14
                Case ResourceStringResolver.GetString(358647453) : bCod = bCod + 16
                Case ResourceStringResolver.GetString(358647429) : bCod = bCod + 10
                Case ResourceStringResolver.GetString(358647437) : bCod = bCod + 22
                Case ResourceStringResolver.GetString(358640141) : bCod = bCod + 25
                Case ResourceStringResolver.GetString(358647541) : bCod = bCod + 24
                Case ResourceStringResolver.GetString(358647549) : bCod = bCod + 23
            End Select
        Next pos
        somma = Total + bCod
        ' The check character is "A" plus the total mod 26: for a total of 53, 53 Mod 26 = 1, so
        ' the 16th character must be "B".
        If Chr(somma Mod 26 + Asc("A")) <> Mid(sCodFisc, 16, 1) Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Requires exactly 11 characters that match a resource pattern. Odd positions are summed, even
    ''' positions are doubled with digit reduction, and the last character must equal the resulting
    ''' check value.
    ''' </summary>
    Friend Shared Function IsValidVatNumber(ByVal piva As String) As Boolean
        If String.IsNullOrWhiteSpace(piva) Then Return False
        If piva.Length <> 11 Then Return False
        Dim pwd = New System.Text.RegularExpressions.Regex(ResourceStringResolver.GetString(358647525), System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        If pwd.IsMatch(piva) <> True Then Return False
        Dim rtn As String
        Dim doubled, evenSum, total, oddSum As Integer

        rtn = String.Empty

        doubled = 0
        oddSum = 0
        evenSum = 0
        total = 0

        ' Positions 1, 3, 5, 7 and 9 each add the parsed character minus the integer parsed from a
        ' resource string. Position 11 is left out because it is the check character.
        For pos As Integer = 1 To 10 Step 2
            rtn = Mid(piva, pos, 1)
            oddSum += Integer.Parse(rtn) - Integer.Parse(ResourceStringResolver.GetString(358647789))
        Next
        For pos As Integer = 2 To 10 Step 2
            rtn = Mid(piva, pos, 1)
            doubled = 2 * (Integer.Parse(rtn) - Integer.Parse(ResourceStringResolver.GetString(358647789)))
            ' Subtracting 9 from a doubled value above 9 equals adding its two digits: 7 doubled
            ' is 14, and 14 - 9 = 5 = 1 + 4.
            If doubled > 9 Then
                doubled -= 9 : evenSum += doubled
            Else
                evenSum += doubled
            End If
        Next
        total = oddSum + evenSum
        ' The expected check value is the amount needed to reach the next multiple of 10. A total
        ' of 43 gives (10 - 3) Mod 10 = 7, and a total of 40 gives (10 - 0) Mod 10 = 0 rather than
        ' 10.
        If (10 - (total Mod 10)) Mod 10 <> Integer.Parse(Mid(piva, 11, 1)) - Integer.Parse(ResourceStringResolver.GetString(358647789)) Then Return False
        Return True
    End Function

End Class

#End Region

#Region "SELEZIONA CARTELLA"

''' <summary>
''' Must not be used after Dispose, since disposing sets the wrapped dialog to Nothing and every
''' accessor dereferences it.
''' </summary>
Public NotInheritable Class FolderPicker
    Implements IDisposable

    ''' <summary>
    ''' One dialog holds the title, initial directory and chosen path across calls. The
    ''' folder-browser branch writes its result back into FileName, so GetFileName works for both
    ''' branches.
    ''' </summary>
    Private fileDialog As Windows.Forms.OpenFileDialog = Nothing
    Private disposedValue As Boolean

    <System.Runtime.InteropServices.DllImport("user32.dll", SetLastError:=True)> _
    Private Shared Function GetActiveWindow() As IntPtr
    End Function

    ''' <summary>
    ''' With CheckFileExists off the dialog accepts a name that does not exist as a file, and with
    ''' Multiselect off only one path comes back.
    ''' </summary>
    Sub New()
        fileDialog = New Windows.Forms.OpenFileDialog
        fileDialog.Filter = ResourceStringResolver.GetString(358754776)
        fileDialog.AddExtension = False
        fileDialog.CheckFileExists = False
        fileDialog.DereferenceLinks = True
        fileDialog.Multiselect = False
    End Sub

    Public Function GetInitialDirectory() As String
        Return fileDialog.InitialDirectory
    End Function

    Public Sub SetInitialDirectory(ByVal value As String)
        ' A blank or nonexistent directory is not stored; the process's current directory is used
        ' instead.
        If String.IsNullOrWhiteSpace(value) OrElse Not IO.Directory.Exists(value) Then
            fileDialog.InitialDirectory = Environment.CurrentDirectory
        Else
            fileDialog.InitialDirectory = value
        End If
    End Sub 'dirToStart

    Public Function GetTitle() As String
        Return fileDialog.Title
    End Function

    Public Sub SetTitle(ByVal value As String)
        ' Only Nothing is replaced by the resource default title; an empty string is kept as
        ' given.
        fileDialog.Title = If(value Is Nothing, ResourceStringResolver.GetString(358754760), value)
    End Sub 'title

    Public Function GetFileName() As String
        Return fileDialog.FileName
    End Function

    Public Sub SetDefaultFolder(ByVal value As String)
        SetInitialDirectory(value)
    End Sub

    Public Function ShowDialogOnActiveWindow() As Windows.Forms.DialogResult
        '  Ritorno IL VALORE CHE RITORNERA' ShowDialog()
        Dim handle As IntPtr
        ' If the native call throws, Zero is passed on as the owner handle.
        Try
            handle = GetActiveWindow()
        Catch ex As Exception
            handle = IntPtr.Zero
        End Try
        Return ShowDialogForWindow(handle)
    End Function

    Public Function ShowDialogForOwner(ByVal owner As Windows.Forms.Form) As Windows.Forms.DialogResult
        '  Ritorno IL VALORE CHE RITORNERA' ShowDialog()
        Return ShowDialogForWindow(owner.Handle)
    End Function

    Public Function ShowDialogForWindow(ByVal handle As IntPtr) As Windows.Forms.DialogResult
        '  Ritorno IL VALORE CHE RITORNERA' ShowDialog()

        Dim accepted As Boolean = False

        ' Major version 6 or higher takes the late-bound path; older systems fall back to
        ' FolderBrowserDialog.
        If Environment.OSVersion.Version.Major >= 6 Then
            ' Codice SE S.O. VISTA o superiore

            Dim binder = New LateBindingHelper(ResourceStringResolver.GetString(358754594))
            Dim cookie As UInteger = 0 'OUTPUT
            Dim dialogType As Type = binder.ResolveType(ResourceStringResolver.GetString(358754585))
            ' An inner dialog object is obtained from fileDialog through one named method and
            ' handed back to it through another. The later calls act on that object.
            Dim dialog = binder.InvokeMethod(fileDialog, ResourceStringResolver.GetString(358754660))
            binder.InvokeMethod(fileDialog, ResourceStringResolver.GetString(358754652), dialog)

            ' The current option flags are read through the FileDialog type, one static flag value
            ' is ORed in, and the result is applied to the inner dialog before it is shown.
            Dim options As UInteger = CUInt(binder.InvokeMethodFromType(GetType(Windows.Forms.FileDialog), fileDialog, ResourceStringResolver.GetString(358754482)))
            options = options Or CUInt(binder.ReadStaticField(ResourceStringResolver.GetString(358754467), ResourceStringResolver.GetString(358754438)))

            binder.InvokeMethodFromType(dialogType, dialog, ResourceStringResolver.GetString(358754544), options)

            Dim events = binder.CreateInstance(ResourceStringResolver.GetString(358754529), fileDialog)
            ' The array is passed so the invoked method can write back its second element. The
            ' cookie is read from args(1) afterwards and is needed to undo the registration in the
            ' Finally block.
            Dim args As Object() = New Object() {events, cookie}
            binder.InvokeMethodFromType2(dialogType, dialog, ResourceStringResolver.GetString(358754508), args)
            cookie = CUInt(args(1))

            Try
                ' Only a return value of 0 counts as acceptance; any other value yields Cancel.
                Dim hr As Integer = CInt(binder.InvokeMethodFromType(dialogType, dialog, ResourceStringResolver.GetString(358754353), handle))
                accepted = (0 = hr)
            Finally
                ' The Finally block releases the registration by cookie even if showing the dialog
                ' throws. KeepAlive stops the event object from being collected before that point.
                binder.InvokeMethodFromType(dialogType, dialog, ResourceStringResolver.GetString(358754340), cookie)
                GC.KeepAlive(events)
            End Try
        Else
            ' S.O.  nn VISTA

            Dim folderDialog As New Windows.Forms.FolderBrowserDialog()
            folderDialog.Description = GetTitle()
            folderDialog.SelectedPath = GetInitialDirectory()
            folderDialog.ShowNewFolderButton = False
            ' A non-OK result is returned unchanged instead of being mapped to Cancel.
            Dim dialogResult = folderDialog.ShowDialog(New WindowHandleWrapper(handle))

            If dialogResult <> Windows.Forms.DialogResult.OK Then
                Return dialogResult
            End If
            ' Copying the selected folder into FileName is what makes GetFileName return it
            ' afterwards.
            fileDialog.FileName = folderDialog.SelectedPath
            accepted = True
        End If

        ' The late-bound branch can only report OK or Cancel.
        Return If(accepted, Windows.Forms.DialogResult.OK, Windows.Forms.DialogResult.Cancel)
    End Function 'ShowDialog

    ''' <summary>
    ''' Disposes the wrapped dialog once; repeated calls see disposedValue and do nothing. The
    ''' disposing flag does not change the behaviour.
    ''' </summary>
    Protected Sub Dispose3(ByVal disposing As Boolean)
        If Not Me.disposedValue AndAlso fileDialog IsNot Nothing Then
            fileDialog.Dispose()
            fileDialog = Nothing
        End If
        disposedValue = True
    End Sub 'Dispose

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose3(True)
        GC.SuppressFinalize(Me)
    End Sub 'IDisposable

End Class

#End Region

Friend NotInheritable Class ArticleWarehouseService

    ''' <summary>
    ''' Only a strictly positive idWC counts; zero or a negative value means the article has no
    ''' warehouse id.
    ''' </summary>
    Friend Shared Function HasWarehouseId(ByVal at As articolo) As Boolean
        If at.idWC > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Creates and saves a WarehouseArticleLink in the article's own Session, carrying its gid.
    ''' Articles without a warehouse id are skipped silently.
    ''' </summary>
    Friend Shared Sub SaveWarehouseLink(ByVal at As articolo)

        If HasWarehouseId(at) Then
            Dim fn As New WarehouseArticleLink(at.Session)
            fn.gid = at.gid
            fn.Save()
        End If

    End Sub

End Class

''' <summary>
''' A mutable pair of a Guid and a Decimal amount with no validation; both values can be replaced
''' after construction.
''' </summary>
Public NotInheritable Class ItemAllocation

    Private amount As Decimal
    Private identifier As System.Guid

    Public Sub New(ByVal id As System.Guid, ByVal value As Decimal)
        identifier = id
        amount = value
    End Sub

    Public Function GetIdentifier() As System.Guid
        Return identifier
    End Function

    Public Sub SetIdentifier(ByVal id As System.Guid)
        identifier = id
    End Sub

    Public Function GetAmount() As Decimal
        Return amount
    End Function

    Public Sub SetAmount(ByVal value As Decimal)
        amount = value
    End Sub

End Class
