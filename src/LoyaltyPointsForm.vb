''' <summary>
''' Adds fidelity points to a customer: points, date and kind of movement (GetPoints, GetDate, GetMovementKindId); SetCustomerName
''' shows the customer's name.
''' </summary>
Public Class LoyaltyPointsForm
    Inherits SimpleDialog

    Private ReadOnly CustomerLabel As New Label With {.AutoSize = True}
    Private ReadOnly PointsEdit As New DevExpress.XtraEditors.SpinEdit
    Private ReadOnly DateEdit As New DevExpress.XtraEditors.DateEdit
    Private ReadOnly KindLookUp As New DevExpress.XtraEditors.LookUpEdit

    Public Sub New()
        Text = "Punti fedeltà"
        KindLookUp.Properties.DataSource = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.fidelityTipiMovimento)(New DevExpress.Xpo.Session())
        KindLookUp.Properties.DisplayMember = "descrizione"
        KindLookUp.Properties.ValueMember = "gid"
        AddRow("Cliente", CustomerLabel)
        AddRow("Punti", PointsEdit)
        AddRow("Data", DateEdit)
        AddRow("Movimento", KindLookUp)
        DateEdit.EditValue = Date.Now
        ClientSize = New Size(420, 200)
    End Sub

    ''' <summary>Shows the customer's name.</summary>
    Friend Sub SetCustomerName(ByVal customerName As String)
        CustomerLabel.Text = customerName
    End Sub

    ''' <summary>The points.</summary>
    Friend Function GetPoints() As Integer
        Return CInt(If(PointsEdit.EditValue, 0))
    End Function

    ''' <summary>The date.</summary>
    Friend Function GetDate() As Date
        Return CDate(DateEdit.EditValue)
    End Function

    ''' <summary>The gid of the kind of movement.</summary>
    Friend Function GetMovementKindId() As Guid
        Return If(TypeOf KindLookUp.EditValue Is Guid, CType(KindLookUp.EditValue, Guid), Guid.Empty)
    End Function
End Class
