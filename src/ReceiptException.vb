''' <summary>
''' Eccezione della stampa degli scontrini
''' </summary>
Friend NotInheritable Class ReceiptException
	Inherits Exception

	''' <summary>
	''' Only a parameterless constructor, so no message or inner exception is carried.
	''' </summary>
	Public Sub New()
	End Sub
End Class
