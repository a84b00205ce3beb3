''' <summary>
''' The plain report that the program's own small reports build on: a header with the logo, the
''' title and the parameters' values, one line per row of the data source with its fields side by
''' side, and optionally each row's lines under it.
''' </summary>
Public Class SimpleReport
    Inherits XtraReport

    Protected ReadOnly Header As New ReportHeaderBand
    Protected ReadOnly Detail As New DetailBand
    Friend ReadOnly picAziLogo As New XRPictureBox With {.Visible = False}

    Friend Sub New(ByVal title As String, ParamArray fields() As String)
        Name = title
        Bands.Add(Header)
        Bands.Add(Detail)
        Header.Controls.Add(picAziLogo)
        Header.Controls.Add(New XRLabel With {.Text = title, .LocationFloat = New DevExpress.Utils.PointFloat(0, 10)})
        AddFields(Detail, fields)
    End Sub

    ''' <summary>Puts a label bound to each field side by side on one line of the band.</summary>
    Protected Shared Sub AddFields(ByVal band As Band, ByVal fields() As String)
        For i = 0 To fields.Length - 1
            Dim label As New XRLabel With {.Name = fields(i), .LocationFloat = New DevExpress.Utils.PointFloat(i * 130, band.Controls.Count \ Math.Max(fields.Length, 1) * 25), .SizeF = New SizeF(130, 20)}
            label.DataBindings.Add(New XRBinding("Text", Nothing, fields(i)))
            band.Controls.Add(label)
        Next
    End Sub

    ''' <summary>Prints, under each row, the lines of its collection named by dataMember.</summary>
    Protected Function AddRows(ByVal dataMember As String, ParamArray fields() As String) As DetailBand
        Dim rows As New DetailReportBand With {.DataMember = dataMember}
        Dim rowDetail As New DetailBand
        rows.Bands.Add(rowDetail)
        AddFields(rowDetail, fields)
        Bands.Add(rows)
        Return rowDetail
    End Function

    ''' <summary>Adds hidden parameters, each printed in the header.</summary>
    Protected Function AddParameters(ParamArray names() As String) As DevExpress.XtraReports.Parameters.Parameter()
        For Each parameterName In names
            Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = parameterName, .Visible = False})
            AddFields(Header, {"Parameters." & parameterName})
        Next
        Return names.Select(Function(n) Parameters(n)).ToArray()
    End Function
End Class
