' Lets the user load a saved document into the temporary document set or delete it. Opening needs
' a dashboard: it confirms clearing any existing tmpDoc rows, rebuilds lines from the saved rows
' in sorted order, and adds deposit lines when acconto is above zero. It then passes the saved key
' to the dashboard. Clearing asks twice; the second answer only sets the flag sent to
' SavedDocumentService.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports CaltevexCom.tmp
Imports CALTEVEX.COM.dati

Partial Public Class SavedDocumentDialog
    Inherits MainForm

    ''' <summary>
    ''' With a dashboard but no focused row, the click does nothing. The warning appears only when
    ''' there is no dashboard.
    ''' </summary>
    Private Sub OpenButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles OpenButtonEdit.ButtonClick
        Dim savedDoc As savedDocTes = ViewHelpers.GetFocusedRow(Of savedDocTes)(DocumentsView)
        If Startup.GetMainForm().GetDashboard() IsNot Nothing Then
            If savedDoc IsNot Nothing Then
                ' tmpDoc rows go through the dashboard's data layer, while the linked docTes and
                ' the lookups in AddDepositArticle use Me.XpoSession.
                Using sess As New Session(Startup.GetMainForm().GetDashboard().GetDataLayer())
                    Using xpc1 As New XPCollection(Of tmpDoc)(sess)
                        ' Declining exits before anything changes, and DialogResult stays unset.
                        ' Accepting deletes, saves and purges the old rows, so they are gone
                        ' before the new lines are built.
                        If xpc1.Count > 0 Then
                            If XtraMessageBox.Show(ResourceStringResolver.GetString(358766118), ResourceStringResolver.GetString(358766010), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                                sess.Delete(xpc1)
                                sess.Save(xpc1)
                                sess.PurgeDeletedObjects()
                            Else
                                Exit Sub
                            End If
                        End If
                        ' The sort is added before Reload so the lines are passed to ToTmpDoc in that
                        ' order.
                        savedDoc.savedDocRigs.Sorting.Add(New SortProperty(ResourceStringResolver.GetString(358646766), SortingDirection.Ascending))
                        savedDoc.Reload()
                        For Each r1 In savedDoc.savedDocRigs
                            Call DocumentBuilder.ToTmpDoc(r1, sess, Nothing)
                        Next
                        ' Deposit lines come from the linked document when it is found, one per
                        ' row whose idArt matches the resource key. Each uses that row's
                        ' department, VAT code and listinoIvato. If the link is Nothing or no
                        ' document matches, AddDepositArticle adds one line priced at acconto.
                        If savedDoc.acconto > 0 Then
                            If savedDoc.documentiCollegati IsNot Nothing Then
                                ' documentiCollegati must hold a GUID string, since New Guid
                                ' throws on any other text.
                                Dim docT As docTes = Me.XpoSession.GetObjectByKey(Of docTes)(New Guid(savedDoc.documentiCollegati))
                                If docT IsNot Nothing Then
                                    For Each r1 In docT.docRigs
                                        If r1.idArt = ResourceStringResolver.GetString(358641266) Then
                                            Dim prod As articolo = ArticleStock.CreateDefaultArticle(r1.idDipartimento, r1.idIVA, r1.listinoIvato)
                                            Call DocumentBuilder.ToTmpDoc(prod, sess, -1)
                                        End If
                                    Next
                                    ' After the copied deposit rows, a text row records the linked
                                    ' document's number and date.
                                    Call DocumentBuilder.AddTextRow(String.Format(ResourceStringResolver.GetString(358765968), docT.numDoc, docT.data), sess)
                                Else
                                    Call AddDepositArticle(savedDoc, sess)
                                End If
                            Else
                                Call AddDepositArticle(savedDoc, sess)
                            End If
                        End If
                    End Using
                End Using
                ' This runs after both sessions are disposed, so every line is already written
                ' when SetProcessingAcconto gets the key.
                Startup.GetMainForm().GetDashboard().SetProcessingAcconto(savedDoc.gid)
                ' When the form is shown modally, setting DialogResult closes it with OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Else
            XtraMessageBox.Show(ResourceStringResolver.GetString(358766071), ResourceStringResolver.GetString(358765875), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Department and VAT code are found with the same criteria string, and the department is
    ''' checked first. If either is missing, an error showing acconto appears and no line is added.
    ''' Otherwise a default article priced at acconto goes into targetSession.
    ''' </summary>
    Private Sub AddDepositArticle(savedDoc As savedDocTes, targetSession As Session)
        Dim d1 As Dipartimenti = Me.XpoSession.FindObject(Of Dipartimenti)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358686421)))
        Dim v1 As codiciIVA = Me.XpoSession.FindObject(Of codiciIVA)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358686421)))
        If d1 Is Nothing Then
            XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358765831), ResourceStringResolver.GetString(358635765), savedDoc.acconto), ResourceStringResolver.GetString(358765712), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If v1 Is Nothing Then
            XtraMessageBox.Show(String.Format(ResourceStringResolver.GetString(358765808), ResourceStringResolver.GetString(358635765), savedDoc.acconto), ResourceStringResolver.GetString(358695769), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim prod As articolo = ArticleStock.CreateDefaultArticle(d1, v1, savedDoc.acconto)
        Call DocumentBuilder.ToTmpDoc(prod, targetSession, -1)
    End Sub

    Private Sub ClearButtonEdit_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ClearButtonEdit.ButtonClick
        Dim savedDoc As savedDocTes = ViewHelpers.GetFocusedRow(Of savedDocTes)(DocumentsView)
        Dim doTes As docTes
        Dim daCanc As Boolean = False
        If savedDoc IsNot Nothing Then
            If XtraMessageBox.Show(ResourceStringResolver.GetString(358765582), ResourceStringResolver.GetString(358765650), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Answering No here still deletes the saved document; it only leaves daCanc False.
                If XtraMessageBox.Show(ResourceStringResolver.GetString(358765641), ResourceStringResolver.GetString(358728809), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    daCanc = True
                End If
                ' Clearing dtOrigine on the linked document is best effort. Any exception, such as
                ' a non-GUID key or a Nothing result, is dropped, so the deletion below still
                ' runs.
                Try
                    doTes = Me.XpoSession.GetObjectByKey(Of docTes)(New Guid(savedDoc.documentiCollegati))
                    doTes.dtOrigine = Nothing
                    doTes.Save()
                Catch

                End Try
                Call SavedDocumentService.DeleteSavedDocument(savedDoc.gid, Me.XpoSession, daCanc, ResourceStringResolver.GetString(358765471))
            End If
        End If
        ' The list reloads on every click, even when nothing was focused or the user declined.
        Me.SavedDocuments.Reload()
    End Sub

End Class
