''' <summary>
'''     Eccezione generata per violazioni di accesso ai dati dei set di opzioni. 
''' </summary>
Public NotInheritable Class BooleanTextValue
    Inherits AppException2
    Public Sub New(ByVal Lettura As Boolean)
        ' True means a read from a write-only set; False means a write to a read-only one.
        MyBase.New(CStr(IIf(Lettura = True, "Impossibile leggere da un set a scrittura sola.", "Impossibile scrivere su un set a lettura sola.")))
    End Sub
End Class
