''' <summary>
''' Declares one parameterless Sub, onActivate, which every implementing class must provide.
''' </summary>
Public Interface IActivatable
    Sub onActivate()
End Interface
