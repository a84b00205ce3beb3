Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo.Metadata.Helpers
Imports Newtonsoft.Json
Imports CALTEVEX.COM
Imports DevExpress.Data.Filtering


Public NotInheritable Class ObjectSerializer
    ''' <summary>
    ''' Genera un XElement a partire da un oggetto XPO
    ''' </summary>
    ''' <param name="oggetto">L'oggetto XPO partendo dal quale verrà creato l'XElement</param>
    ''' <returns>Il componente proveniente da un oggetto XPO</returns>
    ''' <remarks>Attenzione che il valore ppr gli enum viene serializzato come intero e non la stringa, questo crea problemi se alcuni valori vengon ospostati al di fuori dell'elenco</remarks>
    Public Shared Function ToXml(ByVal session As DevExpress.Xpo.Session, ByVal oggetto As Object) As XElement
        Dim objInfo As XPClassInfo = session.GetClassInfo(oggetto)
        ' The element is named after the full class name.
        Dim strutt As New XElement(objInfo.FullName)
        For Each info As XPMemberInfo In objInfo.PersistentProperties
            ' Service fields are skipped so only the object's own data is exported.
            If TypeOf (info) Is ServiceField Then
                'is a service field 
                Continue For
            End If
            If info.IsPersistent = False Then
                Continue For
            End If

            Dim valore As Object = info.GetValue(oggetto)
            ' A reference is written as the key of the referenced object rather than the object
            ' itself. That key can still be null.
            If info.ReferenceType IsNot Nothing AndAlso valore IsNot Nothing Then
                ' qui devo estrarre la chiave dell'oggetto
                valore = info.ReferenceType.KeyProperty.GetValue(valore) ' attenzione che il valore può essere null
            End If

            ' A null value produces an empty element with the property name.
            Dim proprieta As New XElement(info.Name, valore)
            strutt.Add(proprieta)
        Next
        Return strutt
    End Function
    Public Shared Function ToJson(ByVal item As dati.BASE_ALL) As String
        Dim informazione As XPClassInfo = item.Session.GetClassInfo(item)
        Dim sb As New System.Text.StringBuilder
        Dim sw As New System.IO.StringWriter(sb)
        Using jsonWriter As New JsonTextWriter(sw)

            jsonWriter.Formatting = Formatting.Indented
            jsonWriter.WriteStartObject()
            '<-- Starts the root object

            For Each info As XPMemberInfo In informazione.PersistentProperties
                If TypeOf (info) Is ServiceField Then
                    'is a service field 
                    Continue For
                End If
                If info.IsPersistent = False Then
                    Continue For
                End If

                Dim valore As Object = info.GetValue(item)
                If info.ReferenceType IsNot Nothing AndAlso valore IsNot Nothing Then
                    ' qui devo estrarre la chiave dell'oggetto
                    valore = info.ReferenceType.KeyProperty.GetValue(valore) ' attenzione che il valore può essere null
                End If
                jsonWriter.WritePropertyName(info.Name)
                If valore IsNot Nothing Then
                    ' The type test is exact, so only Bitmap is converted, into a byte array that
                    ' the writer emits as base64. Other image types fall through to WriteValue.
                    If valore.GetType Is GetType(Bitmap) Then
                        jsonWriter.WriteValue(ImageToBytes(CType(valore, Bitmap)))
                    Else
                        jsonWriter.WriteValue(valore)
                    End If
                Else
                    ' A null value is written as JSON null, so every property name always has a
                    ' value.
                    jsonWriter.WriteValue(valore)
                End If
            Next
            'qui questa chiude me lo dovrebbe fare in automatico con jsonwriter.dispose
            jsonWriter.WriteEndObject() '<-- Ends the root object
        End Using
        ' The builder is read after the writer is disposed, so all output has been flushed into
        ' it.
        Return sb.ToString
    End Function
    Private Shared Function ImageToBytes(ByVal img As Bitmap) As Byte()
        Dim tc As System.ComponentModel.TypeConverter = System.ComponentModel.TypeDescriptor.GetConverter(img.GetType)
        Return CType(tc.ConvertTo(img, GetType(Byte())), Byte())
    End Function
    Private Sub DebugSerialize()
        Using session As New Session

            Dim art As dati.articolo = session.FindObject(Of dati.articolo)(New BinaryOperator(ResourceStringResolver.GetString(358619109), ResourceStringResolver.GetString(358754792)))
            If art Is Nothing Then
                Return
            End If
            Dim json As New JsonSerializerSettings
            json.ReferenceLoopHandling = ReferenceLoopHandling.Ignore
            json.NullValueHandling = NullValueHandling.Ignore

            Try
                Dim aba As XElement = ToXml(session, art)
                Dim str As String = Newtonsoft.Json.JsonConvert.SerializeObject(aba)
            Catch ex As Exception
                System.Diagnostics.Debugger.Break()
            End Try
            System.Diagnostics.Debugger.Break()
            Try
            Catch ex As Exception
                System.Diagnostics.Debugger.Break()
            End Try
            System.Diagnostics.Debugger.Break()
        End Using

    End Sub
End Class
