' Helpers for rental items look up the articoloInNoleggio record for an article and serial number,
' fill DevExpress image combos with status choices, and release a record from its contract. Both
' lookups run through the article's own XPO session and use the same parsed criteria, with the
' article and serial as parameters. Status codes are Short values 0 to 3 in the combo. The release
' checks for 0 and writes 2, and the nested enum covers 0 to 2.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class RentalHelper

    ''' <summary>
    ''' Returns True only when a matching record exists and has a contract. A blank serial, no
    ''' record or no contract gives False, and the ByRef status is set only in the no-contract case,
    ''' so callers must not read it otherwise.
    ''' </summary>
    Friend Shared Function CheckRentalContract(ByVal articolo As CALTEVEX.COM.dati.articolo, ByVal serialenumb As String, ByRef ArticoloInNoleggio_eletto As RentalStatus) As Boolean

        If String.IsNullOrWhiteSpace(serialenumb) Then Return False

        Dim U As Session = articolo.Session
        Dim oArticoliInNoleggio As CALTEVEX.COM.dati.articoloInNoleggio = U.FindObject(Of CALTEVEX.COM.dati.articoloInNoleggio)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358652773), articolo, serialenumb))

        If oArticoliInNoleggio Is Nothing Then Return False

        If oArticoliInNoleggio.idContratto Is Nothing Then

            'non è in noleggio!
            ArticoloInNoleggio_eletto = CType(oArticoliInNoleggio.stato, RentalStatus)

            Return False

        End If

        Return True

    End Function

    ''' <summary>
    ''' Does the same lookup as CheckRentalContract but returns the record itself, or Nothing when
    ''' no row matches; a blank serial is not rejected here.
    ''' </summary>
    Public Shared Function FindRentedArticle(articolo As CALTEVEX.COM.dati.articolo, serialenumb As String) As CALTEVEX.COM.dati.articoloInNoleggio

        Dim ss As Session = articolo.Session
        Dim oArticoliInNoleggio As CALTEVEX.COM.dati.articoloInNoleggio = ss.FindObject(Of CALTEVEX.COM.dati.articoloInNoleggio)(CriteriaOperator.Parse(ResourceStringResolver.GetString(358652773), articolo, serialenumb))
        If oArticoliInNoleggio Is Nothing Then Return Nothing

        Return oArticoliInNoleggio

    End Function

    ''' <summary>
    ''' Inserisce gli stati dell'articolo in un Combo
    ''' </summary>
    ''' <param name="gridcombobox"></param>
    ''' <param name="insertAnnullato">se è true va ad inserire lo stato ANNULLATO</param>
    Friend Shared Sub FillStatusCombo(gridcombobox As ImageComboBoxEdit, insertAnnullato As Boolean)
        AddStatusItems(gridcombobox.Properties.Items, insertAnnullato)
    End Sub

    ''' <summary>
    ''' Appends without clearing, so calling it twice duplicates entries. Values are boxed Short
    ''' with image index -1, so the editor's value must also be Short for an item to match.
    ''' </summary>
    Friend Shared Sub AddStatusItems(items As ImageComboBoxItemCollection, insertAnnullato As Boolean)

        Dim item1 As New ImageComboBoxItem(ResourceStringResolver.GetString(358652738), CShort(0), -1)
        Dim item2 As New ImageComboBoxItem(ResourceStringResolver.GetString(358652592), CShort(1), -1)
        Dim item3 As New ImageComboBoxItem(ResourceStringResolver.GetString(358652589), CShort(2), -1)

        ' With insertAnnullato the values are 0, 1, 2, 3; otherwise they are 0, 1, 2.
        If insertAnnullato Then

            Dim item4 As New ImageComboBoxItem(ResourceStringResolver.GetString(358652568), CShort(3), -1)

            items.AddRange(New ImageComboBoxItem() {item1, item2, item3, item4})

        Else

            items.AddRange(New ImageComboBoxItem() {item1, item2, item3})

        End If

    End Sub

    ''' <summary>
    ''' imposta lo stato a 2 (messo in magazzino) e la posizione in magazzino ad un valore vuoto;
    ''' annulla la relazione con il contratto
    ''' Inoltre rimette lo stock a posto riaggiungendo la quantità
    ''' </summary>
    Friend Shared Sub ReleaseRentedArticle(item As CALTEVEX.COM.dati.articoloInNoleggio, m As String)
        ' Only status 0 is released, and any other status leaves the record untouched. Example:
        ' stato 0 becomes 2 with address fields and contract cleared, and an article that moves
        ' stock gets a movement of +1.
        If item.stato = 0 Then
            item.stato = 2 : item.via = String.Empty : item.prov = String.Empty : item.city = String.Empty : item.cap = String.Empty : item.idContratto = Nothing : item.Save()

            ' The record is already saved, so a failure in the stock update still leaves it
            ' released; the error is reported, not rethrown.
            Try
                'annulla anche lo stock [riaggiunge la quantità]
                If item.idArticolo IsNot Nothing AndAlso item.idArticolo.movimentaMagazzino Then ArticleStock.AddStockMovement(item.idArticolo,
                                                                                                                         1D,
                                                                                                                         m)
            Catch ex As Exception
                Dim reporter As New ErrorReporter(ResourceStringResolver.GetString(358652552), ex, ResourceStringResolver.GetString(358652648))
                reporter.SendReport()
            End Try
        End If

    End Sub


    ''' <summary>
    ''' Implicit values Any=0, DISP=1 and RIT=2 match the first three combo values, and
    ''' CheckRentalContract casts stato straight into this type.
    ''' </summary>
    Public Enum RentalStatus
        Any
        DISP
        RIT
    End Enum
End Class
