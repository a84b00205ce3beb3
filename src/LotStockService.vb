' Changes lot and article stock quantities and generates daily lot codes over an XPO session.
' AddStock, RemoveStock and SetStockLevel all pass through ApplyStockChange. That method reloads
' the lot and its article, runs parameterized UPDATE statements on the session, records a movement
' through MovementWriter and reloads the article again. NextLotCode builds codes from a date-based
' prefix plus a five-digit counter and calls LotCodeExists to skip codes already taken.
' FindLotByCode looks a lot up by the same code.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports CALTEVEX.COM.dati


Partial Public NotInheritable Class LotStockService

    ''' <summary>
    ''' Formats today's date with a format string from the resource table. NextLotCode counts lot
    ''' numbers separately for each prefix it returns.
    ''' </summary>
    Friend Shared Function GetTodayPrefix() As String
        Return Today.ToString(ResourceStringResolver.GetString(358690163))
    End Function

    Friend Shared Sub AddStock(lot As lotto, amount As Decimal, reason As String)
        ApplyStockChange(lot, amount, True, reason)
    End Sub

    Friend Shared Sub RemoveStock(lot As lotto, amount As Decimal, reason As String)
        ApplyStockChange(lot, amount, False, reason)
    End Sub

    ''' <summary>
    ''' Reloads the lot and its article first so the change works on current database values rather
    ''' than cached ones. A Nothing lot makes the call do nothing. A movementDate more than five
    ''' seconds ahead of now shows an error dialog but does not stop the change. Beyond that check,
    ''' the date is not passed on to the movement record.
    ''' </summary>
    Friend Shared Sub ApplyStockChange(lot As lotto, amount As Decimal, isLoad As Boolean, reason As String, Optional movementDate As Date? = Nothing)
        If lot Is Nothing Then Return

        lot.Session.Reload(lot)
        lot.Session.Reload(lot.idArticolo)

        If movementDate Is Nothing Then
            movementDate = DateTime.Now
        End If


        If DateDiff(DateInterval.Second, DateTime.Now, CType(movementDate, Date)) > 5 Then
            Dim report As ErrorReporter
            report = New ErrorReporter(ResourceStringResolver.GetString(358690169), Nothing, ResourceStringResolver.GetString(358690138))

            Try
                report.SetDetails(String.Format(ResourceStringResolver.GetString(358646157), lot, lot.idArticolo))

            Catch ex As Exception
                report.SetDetails(ResourceStringResolver.GetString(358689922) & ex.ToString())
            End Try

            report.ShowErrorDialog(True)
        End If

        ' Loading: both UPDATE statements add amount through the @esi and @pk parameters. The
        ' first is keyed by the lot gid, the second by the article gid, and a carico movement is
        ' recorded between them.
        If isLoad Then
            Dim loadSql As String
            loadSql = "UPDATE datilotto SET idArticolo.esistenza =[datilotto.idArticolo.esistenza] + @esi WHERE this.Gid = @pk"
            lot.Session.ExecuteNonQuery(loadSql, {"@esi", "@pk"}, {amount, lot.gid})
            MovementWriter.RecordMovement("carico", amount, "carico da lotto:" & reason, lot.idArticolo, lot)

            Dim articleLoadSql = "UPDATE datiarticolo SET esistenza =[esistenza] + @esi WHERE this.Gid = @pk"
            lot.Session.ExecuteNonQuery(articleLoadSql, {"@esi", "@pk"}, {amount, lot.idArticolo.gid})

            ' Reloads so the article object carries the updated esistenza before it is handed to
            ' UpdateAverageCost.
            lot.Session.Reload(lot.idArticolo)

            ' A failure in the average-cost update is reported through SendReport and swallowed,
            ' so the stock change already written stays in place.
            Try
                ArticleStock.UpdateAverageCost(lot.idArticolo, amount)
            Catch ex As Exception

                Dim objLOG As ErrorReporter
                objLOG = New ErrorReporter(ResourceStringResolver.GetString(358640676), ex, ResourceStringResolver.GetString(358640681))
                objLOG.SendReport()
            End Try

        Else
            ' Unloading follows the load path with subtraction and a scarico movement, but it
            ' leaves the average cost untouched.
            Dim unloadSql As String
            unloadSql = "UPDATE datilotto SET idArticolo.esistenza =[datilotto.idArticolo.esistenza] - @esi WHERE this.Gid = @pk"
            lot.Session.ExecuteNonQuery(unloadSql, {"@esi", "@pk"}, {amount, lot.gid})
            MovementWriter.RecordMovement("scarico", amount, "scarico da lotto:" & reason, lot.idArticolo, lot)

            Dim articleUnloadSql = "UPDATE datiarticolo SET esistenza =[esistenza] - @esi WHERE this.Gid = @pk"
            lot.Session.ExecuteNonQuery(articleUnloadSql, {"@esi", "@pk"}, {amount, lot.idArticolo.gid})

            lot.Session.Reload(lot.idArticolo)
        End If

    End Sub

    ''' <summary>
    ''' Moves the lot to an absolute level by applying the difference. Example: esistenza 10 and
    ''' level 4 give iJ = 6, removed as an unload; level 15 gives iJ = -5, loaded as +5; equal
    ''' values change nothing. esistenza is read here, before ApplyStockChange reloads the lot.
    ''' </summary>
    Friend Shared Sub SetStockLevel(lot As lotto, level As Decimal, reason As String)
        Dim iJ As Decimal = lot.esistenza - level

        Select Case iJ
            Case Is > 0
                ApplyStockChange(lot, iJ, False, reason)
            Case Is < 0
                ApplyStockChange(lot, -iJ, True, reason)
        End Select

    End Sub


    Friend Shared Function NextLotCode(session As Session) As String
        Const LotNumberDigits As Integer = 5

        ' A blank prefix counts as length zero, so the whole code is then parsed as the number.
        Dim prefixLength = If(String.IsNullOrWhiteSpace(GetTodayPrefix()), 0, GetTodayPrefix().Length)

        Using lots = New XPCollection(Of lotto)(session, CriteriaOperator.Parse("idLotto like (@dat +'%') and len(idLotto)=@len", {GetTodayPrefix(), prefixLength + LotNumberDigits}))
            ' Includes deleted lots so their numbers are not handed out again.
            lots.SelectDeleted = True

            Try
                ' Orders by the parsed integer suffix rather than by the text. A suffix that is
                ' not a valid integer makes Integer.Parse throw, and the exception is rethrown to
                ' the caller.
                Dim lastLot = (From iiii In lots Order By Integer.Parse(iiii.idLotto.Substring(prefixLength)) Descending).FirstOrDefault

                If lastLot Is Nothing Then
                    ' The first lot under today's prefix gets counter 00001.
                    Return GetTodayPrefix() & (1).ToString("00000")
                End If

                Dim nextNumber = Integer.Parse(lastLot.idLotto.Substring(prefixLength)) + 1


                ' Example: a highest suffix of 00041 gives 42; if prefix & 00042 is already found,
                ' the loop tries 00043, and so on.
                While LotCodeExists(session, GetTodayPrefix() & nextNumber.ToString("00000")) <> LotLookupResult.eNONE

                    nextNumber = nextNumber + 1
                End While

                Return GetTodayPrefix() & nextNumber.ToString("00000")
            Catch ex As Exception
                ' Any failure while parsing or querying is passed on to the caller.
                Throw
            End Try

        End Using

    End Function

    Friend Shared Function LotCodeExists(session As Session, code As String) As LotLookupResult
        ' Calls FindObject without selecting deleted objects, so only live lots count as existing
        ' here.
        Dim found = session.FindObject(Of lotto)(CriteriaOperator.Parse("idLotto = @ID", code))

        If found IsNot Nothing Then
            Return LotLookupResult.eEXIST
        End If

        Return LotLookupResult.eNONE
    End Function

    Friend Shared Function FindLotByCode(code As String, session As Session) As lotto
        ' Passes True so that deleted lots are also found, unlike LotCodeExists.
        Return session.FindObject(Of lotto)(CriteriaOperator.Parse("idLotto = @ID", code), True)
    End Function


    Public Shared Function DefaultRate() As Double
        Return 7
    End Function

    Public Shared Sub SetDefaultRate(value As Double)
    End Sub


    ''' <summary>
    ''' Result of LotCodeExists: eEXIST means a live lot already uses the code.
    ''' </summary>
    Public Enum LotLookupResult
        eNONE
        eEXIST
    End Enum
End Class
