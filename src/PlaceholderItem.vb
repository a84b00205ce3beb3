Public NotInheritable Class PlaceholderItem
  Inherits AppException2
  ''' <summary>
  ''' The message always comes from the resource string; this is the only constructor.
  ''' </summary>
  Public Sub New()
    ' Add any type-specific logic, and supply the default message.
    MyBase.New(My.Resources.bsnp_specializzate_InvalidFound_ext)
  End Sub
End Class
