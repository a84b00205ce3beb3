''' <summary>The repair labels: code and customer of the repair.</summary>
Public Class rptRiparazioneEtichette
    Inherits SimpleReport

    Public Sub New()
        MyBase.New("Etichette riparazione", "codice", "cliente.RagioneSociale", "descrizione")
    End Sub
End Class
