' Reads a fixed-layout code against the entries from Startup.GetConfigFiles. An entry matches when
' the code's length equals its GetHeight and the code starts with its GetTitle. When exactly one
' entry is loaded, ExtractValue and FindConfig use it without checking. The matched entry gives
' 1-based positions for a text field and a numeric field, and the numeric field is divided by
' GetLimit.
Partial Public NotInheritable Class PriceTagCodeParser
    Private ReadOnly code As String
    Private mode As ParseMode = ParseMode.Standard

    Public Sub New(codice As String)
        Me.code = codice
    End Sub

    Public Function HasEntry() As Boolean
        For Each item As XmlSettings In Startup.GetConfigFiles()
            ' Unlike ExtractValue and FindConfig, this check has no single-entry shortcut, so it
            ' can return False while they still accept the sole entry.
            If Me.code.Length = item.GetHeight AndAlso Me.code.StartsWith(item.GetTitle) Then Return True
        Next
        Return False
    End Function

    Friend Function ExtractValue() As String
        If Startup.GetConfigFiles.Count = 1 Then Return Me.ExtractPart(Startup.GetConfigFiles(0))
        For Each item As XmlSettings In Startup.GetConfigFiles
            If Me.code.Length = item.GetHeight AndAlso Me.code.StartsWith(item.GetTitle) Then Return Me.ExtractPart(item)
        Next
        Throw New Exception(String.Format(ResourceStringResolver.GetString(358652039), code))
    End Function

    Private Function ExtractPart(cfg As XmlSettings) As String
        ' GetPadding is the 1-based start and GetSpacing the length, so a code that is too short
        ' throws.
        Return Me.code.Substring(cfg.GetPadding - 1, cfg.GetSpacing)
    End Function

    Private Function FindConfig() As XmlSettings
        If Startup.GetConfigFiles.Count = 1 Then Return Startup.GetConfigFiles(0)
        For Each item As XmlSettings In Startup.GetConfigFiles
            If Me.code.Length = item.GetHeight AndAlso Me.code.StartsWith(item.GetTitle) Then Return item
        Next
        Return Nothing
    End Function

    Public Function ReadPricePerUnit(conversione As Decimal) As Decimal
        Dim cfg As XmlSettings = Me.FindConfig()
        If cfg Is Nothing Then Throw New Exception(ResourceStringResolver.GetString(358651953))
        ' With GetMargin 8, GetColumns 5 and GetLimit 100, characters 8–12 reading "01250" give
        ' 12.5.
        Dim l As Decimal = Decimal.Divide(Decimal.Parse(Me.code.Substring(cfg.GetMargin - 1, cfg.GetColumns)), cfg.GetLimit)
        ' If conversione is zero, Decimal.Divide throws.
        If cfg.GetMode = XmlSettings.ViewMode.Price Then Return Decimal.Divide(l, conversione)
        Return l
    End Function

    Friend Function ReadSalePrice(art As CALTEVEX.COM.dati.articolo) As Decimal
        Dim cfg As XmlSettings = Me.FindConfig()
        If cfg Is Nothing Then Throw New Exception(ResourceStringResolver.GetString(358651953))
        Dim l As Decimal = Decimal.Divide(Decimal.Parse(Me.code.Substring(cfg.GetMargin - 1, cfg.GetColumns)), cfg.GetLimit)
        If cfg.GetMode = XmlSettings.ViewMode.Price Then Return l
        ' In other modes the parsed value multiplies the article's listinoVenditaIvato, so 1.5
        ' times 10 gives 15.
        Return Decimal.Multiply(art.listinoVenditaIvato, l)
    End Function


    Public Enum ParseMode
        Standard
    End Enum
End Class
