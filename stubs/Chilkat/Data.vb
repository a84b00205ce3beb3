' Stand-in for Chilkat's JsonObject (Newtonsoft.Json), Xml (System.Xml), BinData, HtmlToText and Global.

Namespace Chilkat

    Public Class JsonObject
        Implements IDisposable

        Private _obj As New JObject()

        Public Function Load(json As String) As Boolean
            Try
                _obj = JObject.Parse(json)
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>Adds a member at position index; -1 appends it.</summary>
        Public Function AddStringAt(index As Integer, name As String, value As String) As Boolean
            Return AddAt(index, New JProperty(name, value))
        End Function

        Public Function AddBoolAt(index As Integer, name As String, value As Boolean) As Boolean
            Return AddAt(index, New JProperty(name, value))
        End Function

        Private Function AddAt(index As Integer, prop As JProperty) As Boolean
            If index < 0 OrElse index >= _obj.Count Then
                _obj.Add(prop)
            Else
                _obj.Properties()(index).AddBeforeSelf(prop)
            End If
            Return True
        End Function

        Public Function StringOf(path As String) As String
            Dim t = _obj.SelectToken(path)
            Return If(t Is Nothing, Nothing, t.ToString())
        End Function

        Public Function IntOf(path As String) As Integer
            Dim t = _obj.SelectToken(path)
            Dim n As Integer
            Return If(t IsNot Nothing AndAlso Integer.TryParse(t.ToString(), n), n, 0)
        End Function

        Public Function Emit() As String
            Return _obj.ToString(Newtonsoft.Json.Formatting.None)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' An XML document read from its root element. Tags may be paths "a|b"; "[n]" picks the n-th, "[i]" the one at I.
    ''' The callers count the root's children having a tag, then set I to read the children of the I-th of them: a
    ''' read looks there first, then among the root's children.
    ''' </summary>
    Public Class Xml

        Private _root As XmlElement
        Private _counted As String
        Public Property I As Integer

        Public Function LoadXmlFile(path As String) As Boolean
            Try
                Dim doc As New XmlDocument()
                doc.Load(path)
                _root = doc.DocumentElement
                Return True
            Catch
                _root = Nothing
                Return False
            End Try
        End Function

        Private Function Children(node As XmlElement, tag As String) As IEnumerable(Of XmlElement)
            Return node.ChildNodes.OfType(Of XmlElement)().Where(Function(e) e.Name = tag OrElse e.LocalName = tag)
        End Function

        Private Function FindChild(path As String) As XmlElement
            Dim row = If(_root Is Nothing OrElse _counted Is Nothing, Nothing, Children(_root, _counted).ElementAtOrDefault(I))
            Return If(If(row Is Nothing, Nothing, FindChild(row, path)), FindChild(_root, path))
        End Function

        Private Function FindChild(node As XmlElement, path As String) As XmlElement
            For Each part In path.Split("|"c)
                If node Is Nothing Then Return Nothing
                Dim m = Regex.Match(part, "^(.*)\[(\d+|i)\]$")
                Dim index = If(Not m.Success, 0, If(m.Groups(2).Value = "i", I, CInt(m.Groups(2).Value)))
                node = Children(node, If(m.Success, m.Groups(1).Value, part)).ElementAtOrDefault(index)
            Next
            Return node
        End Function

        Public Function HasChildWithTag(tag As String) As Boolean
            Return FindChild(tag) IsNot Nothing
        End Function

        Public Function GetChildContent(tag As String) As String
            Dim e = FindChild(tag)
            Return If(e Is Nothing, Nothing, e.InnerText)
        End Function

        Public Function GetChildIntValue(tag As String) As Integer
            Dim n As Integer
            Integer.TryParse(GetChildContent(tag), n)
            Return n
        End Function

        Public Function NumChildrenHavingTag(tag As String) As Integer
            _counted = tag
            Return If(_root Is Nothing, 0, Children(_root, tag).Count())
        End Function
    End Class

    Public Class BinData
        Implements IDisposable

        Private _data As Byte() = {}

        Public Function LoadFile(path As String) As Boolean
            Try
                _data = File.ReadAllBytes(path)
                Return True
            Catch
                Return False
            End Try
        End Function

        Public Function WriteFile(path As String) As Boolean
            Try
                File.WriteAllBytes(path, _data)
                Return True
            Catch
                Return False
            End Try
        End Function

        Public Function LoadEncoded(text As String, encoding As String) As Boolean
            Try
                _data = Decode(text, encoding)
                Return True
            Catch
                Return False
            End Try
        End Function

        Public Function GetEncoded(encoding As String) As String
            Return Encode(_data, encoding)
        End Function

        ''' <summary>Binary to text in the named encoding: a name ending in "base64", or "hex".</summary>
        Friend Shared Function Encode(data As Byte(), encoding As String) As String
            ' This stub handles only names ending in base64 and the name hex, and any other name
            ' throws ArgumentException straight out of GetEncoded, unlike Chilkat's BinData, which
            ' also accepts other encodings such as base32.
            If encoding.EndsWith("base64", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToBase64String(data)
            If String.Equals(encoding, "hex", StringComparison.OrdinalIgnoreCase) Then Return BitConverter.ToString(data).Replace("-", "")
            Throw New ArgumentException("Unknown encoding: " & encoding)
        End Function

        Friend Shared Function Decode(text As String, encoding As String) As Byte()
            If encoding.EndsWith("base64", StringComparison.OrdinalIgnoreCase) Then Return Convert.FromBase64String(text)
            If String.Equals(encoding, "hex", StringComparison.OrdinalIgnoreCase) Then
                Return Enumerable.Range(0, text.Length \ 2).Select(Function(k) Convert.ToByte(text.Substring(k * 2, 2), 16)).ToArray()
            End If
            Throw New ArgumentException("Unknown encoding: " & encoding)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class HtmlToText
        Implements IDisposable

        ''' <summary>Drops scripts, styles and tags, turns block ends into line breaks and decodes entities.</summary>
        Public Function ToText(html As String) As String
            Dim s = Regex.Replace(If(html, String.Empty), "<(script|style|head)[^>]*>.*?</\1>", "", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            s = Regex.Replace(s, "\s+", " ")
            s = Regex.Replace(s, "<br\s*/?>|</(p|div|tr|li|h\d|table)>", vbCrLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]+>", "")
            s = System.Net.WebUtility.HtmlDecode(s)
            Return String.Join(vbCrLf, s.Split({vbCrLf}, StringSplitOptions.None).Select(Function(l) l.Trim())).Trim()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>The library's own licence: without a licence it unlocks nothing.</summary>
    Public Class [Global]
        ''' <summary>
        ''' This stub returns False for every code, unlike Chilkat, where UnlockBundle returns True
        ''' for a valid unlock code and, for any other string, starts a 30-day trial and also
        ''' returns True.
        ''' </summary>
        Public Function UnlockBundle(unlockCode As String) As Boolean
            Return False
        End Function
    End Class

End Namespace
