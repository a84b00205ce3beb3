''' <summary>
''' The repair sheet: the company's heading (name, address, town, contacts) and the code,
''' description, customer, date, amount and deposit of the repair.
''' </summary>
Public Class rptRiparazioneScheda
    Inherits SimpleReport

    Friend ReadOnly Azi_RagioneSociale As Parameter
    Friend ReadOnly Azi_Indirizzo As Parameter
    Friend ReadOnly Azi_CapCittaProv As Parameter
    Friend ReadOnly Azi_TelEmail As Parameter

    Public Sub New()
        MyBase.New("Scheda riparazione", "codice", "descrizione", "cliente.RagioneSociale", "dataIngresso", "importoIvato", "accontoVersato")
        Dim heading = AddParameters("Azi_RagioneSociale", "Azi_Indirizzo", "Azi_CapCittaProv", "Azi_TelEmail")
        Azi_RagioneSociale = heading(0)
        Azi_Indirizzo = heading(1)
        Azi_CapCittaProv = heading(2)
        Azi_TelEmail = heading(3)
    End Sub
End Class
