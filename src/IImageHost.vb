''' <summary>
''' Declares one Sub, setImage, through which an implementing class receives an Image.
''' </summary>
Public Interface IImageHost
    Sub setImage(ByVal img As Image)
End Interface
