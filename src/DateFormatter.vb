''' <summary>
''' Shared helpers for text, dates, prices and images: texts cut to a length or made plain for the
''' receipt printers, day and month limits, prices with and without VAT, images to bytes and back.
''' </summary>
Public NotInheritable Class DateFormatter

#Region "text"

    ''' <summary>The first length characters of the text; Nothing gives an empty text.</summary>
    Friend Shared Function Truncate(ByVal text As String, ByVal length As Integer) As String
        If text Is Nothing Then Return String.Empty
        If length < 0 Then length = 0
        Return If(text.Length > length, text.Substring(0, length), text)
    End Function

    ''' <summary>The text trimmed and cut to the length, for the web service.</summary>
    Friend Shared Function stringaPerWeb(ByVal text As String, ByVal length As Integer) As String
        Return Truncate(If(text, String.Empty).Trim(), length)
    End Function

    ''' <summary>The last length characters of the text.</summary>
    Friend Shared Function Right(ByVal text As String, ByVal length As Integer) As String
        Return Microsoft.VisualBasic.Right(If(text, String.Empty), length)
    End Function

    ''' <summary>
    ''' The text as the receipt printers take it: accents dropped, double quotes made single, any
    ''' other character outside printable ASCII made a blank.
    ''' </summary>
    Friend Shared Function ToPrintable(ByVal text As String) As String
        If String.IsNullOrEmpty(text) Then Return String.Empty
        Dim sb As New StringBuilder(text.Length)
        For Each c As Char In text.Normalize(NormalizationForm.FormD)
            If CharUnicodeInfo.GetUnicodeCategory(c) = UnicodeCategory.NonSpacingMark Then Continue For
            If c = """"c Then
                sb.Append("'"c)
            ElseIf c < " "c OrElse AscW(c) > 126 Then
                sb.Append(" "c)
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    ''' <summary>The printable text without the blanks around it.</summary>
    Friend Shared Function ToPrintableTrimmed(ByVal text As String) As String
        Return ToPrintable(text).Trim()
    End Function

    ''' <summary>The text without its NUL characters, which a printer line cannot carry; Nothing gives an empty text.</summary>
    Friend Shared Function RemoveNulls(ByVal text As String) As String
        Return If(text, String.Empty).Replace(ChrW(0), String.Empty)
    End Function

    ''' <summary>A key for web addresses: lower case, plain letters and digits joined by hyphens.</summary>
    Friend Shared Function GetSlug(ByVal text As String) As String
        Dim plain As String = ToPrintable(text).ToLowerInvariant()
        Dim sb As New StringBuilder(plain.Length)
        For Each c As Char In plain
            If Char.IsLetterOrDigit(c) Then
                sb.Append(c)
            ElseIf sb.Length > 0 AndAlso sb(sb.Length - 1) <> "-"c Then
                sb.Append("-"c)
            End If
        Next
        Return sb.ToString().TrimEnd("-"c)
    End Function

    ''' <summary>The text made safe for a URL query value.</summary>
    Friend Shared Function Encode(ByVal text As String) As String
        Return Uri.EscapeDataString(If(text, String.Empty))
    End Function

#End Region

#Region "values"

    ''' <summary>True for Nothing, DBNull and an empty text.</summary>
    Friend Shared Function IsEmpty(ByVal value As Object) As Boolean
        Return value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value).Length = 0)
    End Function

    ''' <summary>True when minimum &lt;= value &lt;= maximum.</summary>
    Friend Shared Function IsBetween(ByVal value As Decimal, ByVal minimum As Decimal, ByVal maximum As Decimal) As Boolean
        Return value >= minimum AndAlso value <= maximum
    End Function

    ''' <summary>The item of a checked list whose value is the given one, or Nothing.</summary>
    Friend Shared Function FindCheckedItem(ByVal items As IEnumerable, ByVal value As Object) As Object
        For Each item As Object In items
            If Equals(item.Value, value) Then Return item
        Next
        Return Nothing
    End Function

    ''' <summary>An amount as the electronic invoice writes it ("1234.50"); a blank text is 0.</summary>
    Friend Shared Function FromStrToCurr(ByVal text As String) As Decimal
        If String.IsNullOrWhiteSpace(text) Then Return 0D
        Return Decimal.Parse(text.Trim(), NumberStyles.Number, CultureInfo.InvariantCulture)
    End Function

#End Region

#Region "dates"

    ''' <summary>The last moment of the day of the date.</summary>
    Friend Shared Function GetEndOfDay(ByVal value As Date) As Date
        Return value.Date.AddDays(1).AddTicks(-1)
    End Function

    ''' <summary>The first day of the month of the date.</summary>
    Friend Shared Function GetStartOfMonth(ByVal value As Date) As Date
        Return New Date(value.Year, value.Month, 1)
    End Function

    ''' <summary>The last moment of the month of the date.</summary>
    Friend Shared Function GetEndOfMonth(ByVal value As Date) As Date
        Return GetStartOfMonth(value).AddMonths(1).AddTicks(-1)
    End Function

    ''' <summary>True when the date is not later than today.</summary>
    Friend Shared Function IsNotAfterToday(ByVal value As Date) As Boolean
        Return value.Date <= Date.Today
    End Function

    ''' <summary>A date as the electronic invoice writes it (yyyy-MM-dd); other forms are tried too.</summary>
    Friend Shared Function ParseDate(ByVal text As String) As Date
        Dim result As Date
        If Date.TryParseExact(If(text, String.Empty).Trim(), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, result) Then Return result
        Return Date.Parse(text, CultureInfo.CurrentCulture)
    End Function

    ''' <summary>A date as the invoice service takes it (yyyy-MM-dd).</summary>
    Friend Shared Function toDataFattureCheck(ByVal value As Date) As String
        Return value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>True when the lot is missing or its expiry date is past.</summary>
    Friend Shared Function IsLotExpired(ByVal lot As Object) As Boolean
        If lot Is Nothing Then Return True
        Return CDate(lot.dataScadenza).Date < Date.Today
    End Function

#End Region

#Region "prices"

    ''' <summary>The price raised by the percentage.</summary>
    Friend Shared Function ApplyPercentage(ByVal price As Decimal, ByVal percent As Decimal) As Decimal
        Return price + price * percent / 100D
    End Function

#End Region

#Region "images"

    ''' <summary>The image as PNG bytes; Nothing gives Nothing.</summary>
    Friend Shared Function ImageToBytes(ByVal img As Image) As Byte()
        If img Is Nothing Then Return Nothing
        Using ms As New MemoryStream()
            img.Save(ms, Imaging.ImageFormat.Png)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>The image of the bytes; Nothing or no bytes give Nothing.</summary>
    Friend Shared Function BytesToImage(ByVal bytes As Byte()) As Image
        If bytes Is Nothing OrElse bytes.Length = 0 Then Return Nothing
        Using ms As New MemoryStream(bytes)
            Return New Bitmap(Image.FromStream(ms))
        End Using
    End Function

#End Region

#Region "receipt xml"

    ''' <summary>Writes a sold row of the receipt: department, quantity, price and description.</summary>
    Friend Shared Sub scriviNodoDaDocRow(ByVal w As Xml.XmlWriter, ByVal department As Object, ByVal quantity As Decimal, ByVal price As Decimal, ByVal description As String)
        w.WriteStartElement("riga")
        w.WriteAttributeString("reparto", Convert.ToString(department, CultureInfo.InvariantCulture))
        w.WriteAttributeString("qta", quantity.ToString(CultureInfo.InvariantCulture))
        w.WriteAttributeString("prezzo", price.ToString(CultureInfo.InvariantCulture))
        w.WriteString(ToPrintable(description))
        w.WriteEndElement()
    End Sub

    ''' <summary>Writes a description-only row of the receipt.</summary>
    Friend Shared Sub scriviNodoDaDocRow_reso(ByVal w As Xml.XmlWriter, ByVal description As String)
        w.WriteStartElement("riga")
        w.WriteString(ToPrintable(description))
        w.WriteEndElement()
    End Sub

#End Region

End Class
