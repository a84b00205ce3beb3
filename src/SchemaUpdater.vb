' Runs post-upgrade database maintenance through XPO sessions. It recalculates order and stock
' figures, runs SQL maintenance scripts, purges deleted objects, and reseeds counter rows in
' Costanti from current maximum ids. UpgradeDatabase opens one data layer and gives each step its
' own UnitOfWork or Session in a fixed order. Most helpers take the caller's session and wrap each
' statement in its own Try, so one failing script does not stop the next. Failures are either sent
' silently through ErrorReporter.SendReport, shown in the error dialog, or discarded.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions

Public NotInheritable Class SchemaUpdater
	''' <summary>
	''' Steps run in a fixed order: ordered quantities, stock totals, reservations of confirmed
	''' orders, SQL scripts, then purge and seeding. Each step gets a fresh unit of work or session
	''' that is disposed before the next one starts.
	''' </summary>
	Friend Shared Sub UpgradeDatabase()
		' DatabaseAndSchema lets XPO create the database and any missing schema on this
		' connection.
		Using dat As IDataLayer = XpoDefault.GetDataLayer(AppPaths.GetDatabaseConnectionString(), AutoCreateOption.DatabaseAndSchema)
			Using ses As New UnitOfWork(dat)
				OrderManager.UpdateOrderedQuantities(ses)
			End Using
			Using ses2 As New UnitOfWork(dat)
				ArticleStock.RecalculateAllStockTotals(ses2)
			End Using
			Using ses3 As New UnitOfWork(dat)
				ArticleStock.ReserveConfirmedOrders(ses3)
			End Using
			Using ses_ureg As New Session(dat)
				ExecuteMaintenanceScripts(ses_ureg)
			End Using
			Using ses_ureg3 As New Session(dat)
				PurgeAndSeedSettings(ses_ureg3)
			End Using
		End Using
	End Sub
	''' <summary>
	''' A SchemaCorrectionNeededException during the purge is ignored and seeding still runs. Any
	''' other purge failure shows the dialog without the retry button and skips seeding.
	''' </summary>
	Friend Shared Sub PurgeAndSeedSettings(ses As Session)
		Try
			ses.PurgeDeletedObjects()
		Catch ex As SchemaCorrectionNeededException
		Catch ex2 As Exception
			Dim reporter As New ErrorReporter("98_updatePostSchemaCorrection1", ex2, "Errore nell'aggiornamento della versore del database.")
			reporter.ShowErrorDialog(False)
			Return
		End Try
		Try
			SeedConstants(ses)
		Catch ex2 As Exception
			Dim reporter As New ErrorReporter("98_updatePostSchemaCorrection2", ex2, "Errore nell'aggiornamento della versore del database.")
			reporter.ShowErrorDialog(False)
		End Try
	End Sub

	''' <summary>
	''' Same purge as PurgeAndSeedSettings, but on its own data layer and with no seeding; Finally
	''' disposes the session even when the purge fails.
	''' </summary>
	Friend Shared Sub PurgeDeletedObjectsOnce()
		Using dat As IDataLayer = XpoDefault.GetDataLayer(AppPaths.GetDatabaseConnectionString(), AutoCreateOption.DatabaseAndSchema)
			Dim ses_ureg As New Session(dat)
			Try
				ses_ureg.PurgeDeletedObjects()
			Catch ex As SchemaCorrectionNeededException
			Catch ex2 As Exception
				Dim reporter As New ErrorReporter("98_updatePostSchemaCorrection1", ex2, "Errore nell'aggiornamento della versore del database.")
				reporter.ShowErrorDialog(False)
			Finally
				ses_ureg.Dispose()
			End Try
		End Using
	End Sub

	'rigenerazione uregistry
	Friend Shared Sub SeedConstants(ses_ureg As Session)
		' Evaluate returns the maximum as an object, or Nothing when there are no producers, in
		' which case the constant is left untouched.
		Dim uRegISTRY1 = ses_ureg.Evaluate(Of dati.produttori)(CriteriaOperator.Parse("Max(idProduttore)"), Nothing)
		Dim c As dati.Costanti
		' When the row is missing, the new row takes its id and description from StringLookup.
		c = ses_ureg.FindObject(Of dati.Costanti)(CriteriaOperator.Parse("idCostante=?", "SQL_N_COD_PRODUTTORE"))
		If uRegISTRY1 IsNot Nothing Then
			If c Is Nothing Then
				c = New dati.Costanti(ses_ureg)
				c.gid = Guid.NewGuid()
				c.dataCreazione = Date.Now
				c.idCostante = StringLookup.FetchTextThree()
				c.descrizione = StringLookup.FetchTextFour()
			End If
			' The boxed maximum is converted to Integer, so a max of 57 stores valore 57.
			Dim u As Integer = uRegISTRY1
			c.valore = u
			c.dataUltimaModifica = Date.Now
			c.Save()
		End If
		' Customer and supplier counters are refreshed even when no producer maximum exists.
		upgradeUregistry_cliente(ses_ureg)
		upgradeUregistry_fornitore(ses_ureg)
	End Sub

	Private Shared Sub upgradeUregistry_cliente(ses_ureg As Session)
		Dim c As dati.Costanti
		' Both start at -1 and are used only when a current company exists; without one, this
		' method does nothing.
		Dim curC As Integer = -1
		Dim curN As Integer = -1
		If Startup.GetCurrentCompany() IsNot Nothing Then
			Try
				curC = Startup.GetCurrentCompany().idCliMin
				curN = Startup.GetCurrentCompany().idCliMax
			Catch ex As Exception
				' If the company range cannot be read, the error is reported silently and the
				' customer counter is skipped.
				Dim reporter As New ErrorReporter("98_upgradeUregistry_cliente", ex, "Errore controllo uregistry")
				reporter.SendReport()
				Return
			End Try

			Dim rngCriteria As CriteriaOperator = Nothing
			' Only an upper bound above 100 restricts the search to idCliMin..idCliMax. A
			' 1000–1999 range takes the highest customer id in that band, while idCliMax 50 scans
			' all customers.
			If curN > 100 Then
				rngCriteria = New BetweenOperator("idCliente", curC, curN)

			End If
			Dim uRegISTRY2 = ses_ureg.Evaluate(Of dati.cliente)(CriteriaOperator.Parse("Max(idCliente)"), rngCriteria)
			c = ses_ureg.FindObject(Of dati.Costanti)(CriteriaOperator.Parse("idCostante=?", "SQL_N_COD_CLI"))
			If uRegISTRY2 IsNot Nothing Then
				If c Is Nothing Then
					c = New dati.Costanti(ses_ureg)
					c.gid = Guid.NewGuid()
					c.dataCreazione = Date.Now
					c.idCostante = "SQL_N_COD_CLI"
					c.descrizione = "Progressivo codici Clienti"
				End If
				Dim u As Integer = uRegISTRY2
				' Values below 100 are raised to 99, so a maximum of 12 stores 99.
				If u < 100 Then
					u = 99
				End If
				c.valore = u
				c.dataUltimaModifica = Date.Now
				c.Save()
			End If
		End If
	End Sub
	Private Shared Sub upgradeUregistry_fornitore(ses_ureg As Session)
		Dim uRegISTRY2 = ses_ureg.Evaluate(Of dati.fornitore)(CriteriaOperator.Parse("Max(idFornitore)"), Nothing)
		' The same StringLookup value is used for both the lookup and the id of a new row, so a
		' created row is found on the next run.
		Dim c As dati.Costanti = ses_ureg.FindObject(Of dati.Costanti)(CriteriaOperator.Parse("idCostante=?", StringLookup.FetchTextOne()))
		If uRegISTRY2 IsNot Nothing Then
			If c Is Nothing Then
				c = New dati.Costanti(ses_ureg)
				c.gid = Guid.NewGuid()
				c.dataCreazione = Date.Now
				c.idCostante = StringLookup.FetchTextOne()
				c.descrizione = StringLookup.FetchTextTwo()
			End If
			Dim u As Integer = uRegISTRY2
			c.valore = u
			c.dataUltimaModifica = Date.Now
			c.Save()
		End If
	End Sub
	''' <summary>
	''' A failure in the stored procedure is reported in the background, without a dialog.
	''' </summary>
	Public Shared Sub ExecuteFirstScript(ses As Session)
		Try
			ses.ExecuteNonQuery("EXEC spGrantIndexPermissionsToPublic;")
		Catch ex As Exception
			Dim reporter As New ErrorReporter("98_aggiornaIDX", ex, "Errore durante l'aggiornamento degli indici dati.")
			reporter.SendReport()
		End Try
	End Sub
	Public Shared Sub ExecuteSecondScript(ses As Session)
		Try
			ses.ExecuteNonQuery("EXEC spSetFulltextEnabled")
		Catch ex As Exception
			Dim reporter As New ErrorReporter("98_aggiornaIDX", ex, "Errore durante l'aggiornamento degli indici per l'indice fulltext.")
			reporter.SendReport()
		End Try
	End Sub
	Friend Shared Sub RemoveObsoleteColumn(ses As Session)
		Dim toDispose As IDisposable() = Nothing
		Try
			' A separate provider on the session's connection string with AutoCreateOption.None
			' only reads the schema; the objects it returns in toDispose are disposed in Finally.
			Dim ssch = XpoDefault.GetConnectionProvider(ses.ConnectionString, AutoCreateOption.None, toDispose)

			Dim sks = DirectCast(ssch, IDataStoreSchemaExplorer)
			Dim TablesString = New String(0) {}
			TablesString(0) = "articoli"
			' Only the articoli table is requested, so resSchema(0) describes it; a missing table
			' or column ends silently.
			Dim resSchema As DBTable() = sks.GetStorageTables(TablesString)
			Dim t = resSchema(0)
			If t Is Nothing Then
				Return
			End If
			Dim c = t.GetColumn("unitMisura")
			If c Is Nothing Then Return
			' The column is altered to VARCHAR(254) only when it is a string column.
			If c.ColumnType = DBColumnType.String Then
				ses.ExecuteNonQuery("ALTER TABLE articoli ALTER COLUMN unitMisura VARCHAR(254)")
			End If
		Catch ex As Exception
			' Errors are otherwise discarded; in debug mode the debugger breaks here.
			If AppPaths.IsDebugMode() Then
				Debugger.Break()
			End If
		Finally
			If toDispose IsNot Nothing Then
				For Each d As IDisposable In toDispose
					d.Dispose()
				Next
			End If
		End Try
	End Sub

	Friend Shared Sub InitializeArticleImages(ses As Session)
		Try
			Dim dbNull As Boolean = False
			Using c As New XPCollection(Of dati.articoloImmagine)(ses)
				' idArticolo is made nullable only when the collection loads zero rows.
				dbNull = (c.Count = 0)
			End Using
			If dbNull Then
				ses.ExecuteNonQuery("ALTER TABLE [dbo].[articoloImmagine] ALTER COLUMN [idArticolo] [bigint] NULL")
			End If
		Catch ex As Exception
			If AppPaths.IsDebugMode() Then
				Debugger.Break()
			End If
		End Try
	End Sub
	''' <summary>
	''' Any failure is discarded, so callers continue with their next step.
	''' </summary>
	Friend Shared Sub ApplyPatchA(ses As Session)
		Try
			ses.ExecuteNonQuery("ALTER TABLE [dbo].[ArticoloKIT] ALTER COLUMN [idArticolo] [bigint] NULL")
		Catch ex As Exception
			AppPaths.IsDebugMode()
		End Try
	End Sub
	Friend Shared Sub ApplyPatchB(ses As Session)
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696852))
		Catch ex As Exception
			AppPaths.IsDebugMode()
		End Try
	End Sub

	''' <summary>
	''' Runs the preliminary column scripts, then six resource scripts, each in its own Try with
	''' errors discarded, so one failure does not block the rest.
	''' </summary>
	Public Shared Sub ApplyMultiplePatches(ses As Session)
		ApplyPreliminaryScripts(ses)
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696938))
		Catch ex As Exception
		End Try
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696721))
		Catch ex As Exception
		End Try
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696792))
		Catch ex As Exception
		End Try
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696578))
		Catch ex As Exception
		End Try
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696480))
		Catch ex As Exception
		End Try
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696552))
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Each of the two resource scripts reports its failure through SendReport with a resource
	''' title and message; the second runs even if the first fails.
	''' </summary>
	Private Shared Sub ExecuteMaintenanceScripts(ses As Session)
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696341))
		Catch ex As Exception
			Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358696427), ex, ResourceStringResolver.GetString(358696397))
			reporter.SendReport()
		End Try
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358696220))
		Catch ex As Exception
			Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358696111), ex, ResourceStringResolver.GetString(358696064))
			reporter.SendReport()
		End Try
	End Sub

	''' <summary>
	''' Adds ScontoSpecificoCliente with default 0, then sets existing NULLs to 0. If the column
	''' already exists, the ADD fails and is discarded, and the UPDATE still runs.
	''' </summary>
	Friend Shared Sub ApplyPreliminaryScripts(ByRef ses As Session)
		Try
			ses.ExecuteNonQuery("ALTER TABLE [dbo].[articoli] ADD [ScontoSpecificoCliente] [float] DEFAULT 0 NULL")
		Catch ex As Exception
		End Try
		Try
			ses.ExecuteNonQuery("UPDATE [dbo].[articoli] SET [ScontoSpecificoCliente] = 0 WHERE [ScontoSpecificoCliente] IS NULL")
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' A failure is reported silently through SendReport rather than a dialog.
	''' </summary>
	Friend Shared Sub ApplyFinalScript(ByRef ses As Session)
		Try
			ses.ExecuteNonQuery(ResourceStringResolver.GetString(358695858))
		Catch ex As Exception
			Dim reporter As New ErrorReporter("98_aggiornaIDX", ex, "Errore durante l'aggiornamento degli indici per l'indice fulltext.")
			reporter.SendReport()
		End Try
	End Sub

End Class
