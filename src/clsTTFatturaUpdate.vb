' Shapes a JSON update request: site and class come from the ConfigClient's name and region, and
' items starts empty for callers to fill. sClass is written as "class" because Class is reserved
' in Visual Basic.
Imports Newtonsoft.Json
Public Class clsTTFatturaUpdate

    Public Property site As String
    <JsonProperty("class")>
    Public Property sClass As String
    Public Property items As List(Of clsTTFatturaUpdate_Item)

    Public Sub New()

    End Sub
    Public Sub New(TTFat As ConfigClient)
        With TTFat
            sClass = .GetRegion()
            site = .GetName()
            items = New List(Of clsTTFatturaUpdate_Item)

        End With
    End Sub
End Class

Public Class clsTTFatturaUpdate_Item

    Public Property keys As List(Of Dictionary(Of String, String))
    Public Property metadata As List(Of Dictionary(Of String, Object))
    Public Sub New()

    End Sub

End Class
