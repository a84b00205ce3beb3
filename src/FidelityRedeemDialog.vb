''' <summary>
''' Redeems fidelity points: either a prize from the prize list or a number of points (at most
''' the available ones).
''' </summary>
Public Class FidelityRedeemDialog
    Inherits SimpleDialog

    ''' <summary>
    ''' Which kind of redemption the dialog holds, as decided by GetRedeemMode from the prize
    ''' selection.
    ''' </summary>
    Public Enum RedeemMode
        Points
        Prize
    End Enum

    Private ReadOnly AvailableLabel As New Label With {.AutoSize = True}
    Private ReadOnly PrizeLookUp As New DevExpress.XtraEditors.LookUpEdit
    Private ReadOnly PointsEdit As New DevExpress.XtraEditors.SpinEdit

    Public Sub New()
        Text = "Riscatto punti"
        PrizeLookUp.Properties.DataSource = New DevExpress.Xpo.XPCollection(Of CALTEVEX.COM.dati.fidelityPremio)(New DevExpress.Xpo.Session())
        PrizeLookUp.Properties.DisplayMember = "descrizione"
        PrizeLookUp.Properties.ValueMember = "gid"
        AddRow("Punti disponibili", AvailableLabel)
        AddRow("Premio", PrizeLookUp)
        AddRow("Punti da usare", PointsEdit)
        ClientSize = New Size(420, 170)
    End Sub

    Friend Sub SetAvailablePoints(ByVal points As Integer)
        AvailableLabel.Text = points.ToString()
        ' The points spin cannot exceed the available points, so SetAvailablePoints must be called
        ' before the dialog is shown.
        PointsEdit.Properties.MaxValue = points
    End Sub

    Friend Function GetRedeemMode() As RedeemMode
        ' Any chosen prize means Prize mode, even if points were also entered. With no prize
        ' chosen, the mode is Points.
        Return If(GetPrizeId() = Guid.Empty, RedeemMode.Points, RedeemMode.Prize)
    End Function

    Friend Function GetPrizeId() As Guid
        ' With nothing selected, EditValue is not a Guid, so this returns Guid.Empty.
        Return If(TypeOf PrizeLookUp.EditValue Is Guid, CType(PrizeLookUp.EditValue, Guid), Guid.Empty)
    End Function

    Friend Function GetPointsUsed() As Integer
        ' An empty spin edit reads as 0.
        Return CInt(If(PointsEdit.EditValue, 0))
    End Function
End Class
