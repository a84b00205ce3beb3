''' <summary>
''' Holds four independent string values (label, code, title and note), each read and written
''' through its own get/set pair with no validation, so any of them is Nothing until set.
''' </summary>
Public NotInheritable Class TextRecord

  Private label_ As String
  Public Function GetLabel() As String
    Return label_
  End Function
  Public Sub SetLabel(ByVal value As String)
    label_ = value
  End Sub

  Private code_ As String
  Public Function GetCode() As String
    Return code_
  End Function
  Public Sub SetCode(ByVal value As String)
    code_ = value
  End Sub

  Private title_ As String
  Public Function GetTitle() As String
    Return title_
  End Function
  Public Sub SetTitle(ByVal value As String)
    title_ = value
  End Sub

  Private note_ As String
  Public Function GetNote() As String
    Return note_
  End Function
  Public Sub SetNote(ByVal value As String)
    note_ = value
  End Sub

End Class
