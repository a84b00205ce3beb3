' Stand-in for DevExpress.XtraReports.UI report controls: each control yields the text lines it prints for the current row.

Namespace DevExpress.Utils
    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
    End Structure
End Namespace

Namespace DevExpress.XtraReports.UI

    Public Class XRCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)
        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub
        Public Sub SetChildIndex(item As T, index As Integer)
            If Not Remove(item) Then Return
            Insert(Math.Max(0, Math.Min(index, Count)), item)
        End Sub
    End Class

    Public Class StylePriority
        Public Property UseTextAlignment As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UsePadding As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseBackColor As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorderDashStyle As Boolean = True
        Public Property UseBorderWidth As Boolean = True
    End Class

    ''' Binds a control property to a data field ("docRig.qta") or to a report parameter.
    Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, Optional formatString As String = "")
            Me.PropertyName = propertyName : Me.DataSource = dataSource : Me.DataMember = dataMember : Me.FormatString = formatString
        End Sub
        Public Sub New(parameter As Parameters.Parameter, propertyName As String, formatString As String)
            Me.Parameter = parameter : Me.PropertyName = propertyName : Me.FormatString = formatString
        End Sub
        Public Property PropertyName As String
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property FormatString As String
        Public Property Parameter As Parameters.Parameter
    End Class

    Public Enum SummaryFunc
        Sum
        Avg
        Count
        Min
        Max
        Custom
    End Enum

    Public Enum SummaryRunning
        None
        Group
        Page
        Report
    End Enum

    Public Class XRSummary
        Public Property FormatString As String
        Public Property Running As SummaryRunning
        Public Property Func As SummaryFunc
    End Class

    Public Class SummaryGetResultEventArgs
        Inherits EventArgs
        Public Property Result As Object
        Public Property Handled As Boolean
    End Class

    Public Class TextFormatEventArgs
        Inherits EventArgs
        Public Property Value As Object
    End Class

    Public Class FormattingRule
        Inherits Component
        Public Property Name As String
        Public Property Condition As String
        Public Property DataMember As String
        Public Property DataSource As Object
        Public ReadOnly Property Formatting As New RuleFormatting
    End Class

    Public Class RuleFormatting
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
    End Class

    Public Enum VerticalAnchorStyles
        None
        Top
        Bottom
        Both
    End Enum

    ''' A report control: plain layout properties, data bindings, summaries, formatting rules and BeforePrint.
    Public Class XRControl
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Overridable Property Text As String = ""
        Public Property Dpi As Single = 100
        Public Property LocationFloat As Utils.PointFloat
        Public Property SizeF As SizeF
        Public Property WidthF As Single
        Public Property HeightF As Single
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property Font As Font
        Public Property ForeColor As Color
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property Borders As BorderSide
        Public Property BorderWidth As Single
        Public Property BorderDashStyle As BorderDashStyle
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean = True
        Public Property KeepTogether As Boolean
        Public Property AnchorVertical As VerticalAnchorStyles
        Public Property Visible As Boolean = True
        Public Property Summary As XRSummary
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New XRCollection(Of XRBinding)
        Public ReadOnly Property Controls As New XRCollection(Of XRControl)
        ''' <summary>
        ''' The rules collected here are never evaluated by Output in this stub, so a rule's
        ''' Formatting never changes the printed text, unlike DevExpress, which applies a rule's
        ''' formatting wherever its Condition holds for the current row.
        ''' </summary>
        Public ReadOnly Property FormattingRules As New XRCollection(Of FormattingRule)
        Public Event BeforePrint As PrintEventHandler
        Public Event SummaryReset As EventHandler
        Public Event SummaryRowChanged As EventHandler
        Public Event SummaryGetResult As EventHandler(Of SummaryGetResultEventArgs)
        Public Event SummaryCalculated As EventHandler(Of TextFormatEventArgs)

        ''' Applies the bindings and summary for the current row of the report, raises BeforePrint and returns the printed lines.
        ''' A bound control's summary is computed over its range (with none set, the group or report it prints in).
        Friend Function Output(report As XtraReportBase) As List(Of String)
            For Each b In DataBindings
                Dim v = If(Summary Is Nothing, BoundValue(report, b), Summarize(report, b))
                If b.PropertyName = "Text" Then Text = DataAccess.Format(v, If(Summary Is Nothing, b.FormatString, Summary.FormatString))
            Next
            If DataBindings.Count = 0 AndAlso Summary IsNot Nothing AndAlso Summary.Running <> SummaryRunning.None Then Text = DataAccess.Format(Summarize(report, Nothing), Summary.FormatString)
            Dim e As New PrintEventArgs()
            RaiseEvent BeforePrint(Me, e)
            If e.Cancel OrElse Not Visible Then Return New List(Of String)
            Return Content(report)
        End Function

        Public Function FindControl(name As String, ignoreCase As Boolean) As XRControl
            For Each c In Controls
                If String.Equals(c.Name, name, If(ignoreCase, StringComparison.OrdinalIgnoreCase, StringComparison.Ordinal)) Then Return c
                Dim found = c.FindControl(name, ignoreCase)
                If found IsNot Nothing Then Return found
            Next
            Return Nothing
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Friend Overridable Function Content(report As XtraReportBase) As List(Of String)
            If Controls.Count > 0 Then Return Band.Layout(Controls, report)
            If String.IsNullOrEmpty(Text) Then Return New List(Of String)
            Return Text.Replace(vbCrLf, vbLf).Split(ChrW(10)).ToList()
        End Function

        ''' A binding's value: its parameter's, else its field on the report's current row, or on the first row of a source of its own.
        Private Shared Function BoundValue(report As XtraReportBase, b As XRBinding) As Object
            If b.Parameter IsNot Nothing Then Return b.Parameter.Value
            If b.DataSource Is Nothing OrElse b.DataSource Is report.DataSource Then Return report.GetFieldValue(b.DataMember)
            Return DataAccess.ListValue(DataAccess.Items(b.DataSource).FirstOrDefault(), b.DataSource, "", b.DataMember)
        End Function

        ''' The controls within this one, table rows and cells included.
        Friend Overridable Function Parts() As IEnumerable(Of XRControl)
            Return Controls
        End Function

        ''' Resets its summary, as its range (the report, or a group) begins.
        Friend Sub ResetSummary()
            RaiseEvent SummaryReset(Me, EventArgs.Empty)
        End Sub

        ''' Its summary over the rows of its range: each row raises SummaryRowChanged, then SummaryGetResult may give the result.
        Private Function Summarize(report As XtraReportBase, b As XRBinding) As Object
            Dim values As New List(Of Object)
            Dim saved = report.CurrentRow
            For Each row In report.SummaryRows(Summary.Running)
                report.CurrentRow = row
                If b IsNot Nothing Then values.Add(BoundValue(report, b))
                RaiseEvent SummaryRowChanged(Me, EventArgs.Empty)
            Next
            report.CurrentRow = saved
            Dim e As New SummaryGetResultEventArgs()
            RaiseEvent SummaryGetResult(Me, e)
            Dim result = If(e.Handled, e.Result, Aggregate(values))
            Dim f As New TextFormatEventArgs With {.Value = result}
            RaiseEvent SummaryCalculated(Me, f)
            Return f.Value
        End Function

        Private Function Aggregate(values As List(Of Object)) As Object
            Dim present = values.Where(Function(v) Not DataAccess.IsNull(v)).ToList()
            Select Case Summary.Func
                Case SummaryFunc.Count : Return present.Count
                Case SummaryFunc.Custom : Return Nothing
                Case SummaryFunc.Min : Return present.OrderBy(Function(v) v, Comparer(Of Object).Create(AddressOf DataAccess.Compare)).FirstOrDefault()
                Case SummaryFunc.Max : Return present.OrderBy(Function(v) v, Comparer(Of Object).Create(AddressOf DataAccess.Compare)).LastOrDefault()
            End Select
            Dim nums = present.Select(Function(v) Convert.ToDecimal(v)).ToList()
            If Summary.Func = SummaryFunc.Avg Then Return If(nums.Count = 0, CObj(Nothing), nums.Average())
            Return nums.Sum()
        End Function
    End Class

    Public Class XRLabel
        Inherits XRControl
    End Class

    ''' <summary>Formatted text: prints the plain text of its RTF (text that is not RTF prints as it is).</summary>
    Public Class XRRichText
        Inherits XRControl
        Private _rtf As String
        Public Property Rtf As String
            Get
                Return _rtf
            End Get
            Set(value As String)
                _rtf = value
                Using box As New RichTextBox()
                    Try
                        box.Rtf = value
                        Text = box.Text
                    Catch ex As ArgumentException
                        Text = If(value, "")
                    End Try
                End Using
            End Set
        End Property
    End Class

    Public Class XRTableCell
        Inherits XRLabel
        Public Property Weight As Double
        Public Property RowSpan As Integer
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public Property Weight As Double
        Public ReadOnly Property Cells As New XRCollection(Of XRTableCell)
        Friend Overrides Function Parts() As IEnumerable(Of XRControl)
            Return Cells
        End Function
        ''' <summary>
        ''' Cells are joined with two spaces whatever their Weight or RowSpan, where DevExpress
        ''' sizes and places each cell from its weight within the row's width.
        ''' </summary>
        Protected Friend Overrides Function Content(report As XtraReportBase) As List(Of String)
            Return New List(Of String) From {String.Join("  ", Cells.Select(Function(c) String.Join(" ", c.Output(report))))}
        End Function
    End Class

    Public Class XRTable
        Inherits XRControl
        Public ReadOnly Property Rows As New XRCollection(Of XRTableRow)
        Friend Overrides Function Parts() As IEnumerable(Of XRControl)
            Return Rows
        End Function
        Protected Friend Overrides Function Content(report As XtraReportBase) As List(Of String)
            Return Rows.SelectMany(Function(r) r.Output(report)).ToList()
        End Function
    End Class

    Public Class XRPanel
        Inherits XRControl
    End Class

    Public Class XRLine
        Inherits XRControl
        Public Property LineWidth As Integer
        Public Property LineStyle As Drawing2D.DashStyle
        ''' <summary>
        ''' The line always prints as 40 dashes, ignoring its size, LineWidth and LineStyle, where
        ''' DevExpress draws a line of the control's own dimensions and style.
        ''' </summary>
        Protected Friend Overrides Function Content(report As XtraReportBase) As List(Of String)
            Return New List(Of String) From {New String("-"c, 40)}
        End Function
    End Class

    Public Class XRPictureBox
        Inherits XRControl
        Public Property Image As Image
        Public Property Sizing As ImageSizeMode
        ''' <summary>
        ''' The picture contributes no output at all, where DevExpress renders its Image within the
        ''' control's bounds according to Sizing.
        ''' </summary>
        Protected Friend Overrides Function Content(report As XtraReportBase) As List(Of String)
            Return New List(Of String)
        End Function
    End Class

    Public Class XRShape
        Inherits XRPictureBox
        Public Property Shape As Object
    End Class

    ''' A bar code prints as its text.
    Public Class XRBarCode
        Inherits XRControl
        Public Property AutoModule As Boolean
        Public Property [Module] As Single
        Public Property Symbology As Object
    End Class

    Public Class XRPageInfo
        Inherits XRControl
        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        Public Property Format As String
        Protected Friend Overrides Function Content(report As XtraReportBase) As List(Of String)
            Select Case PageInfo
                Case PageInfo.None : Return MyBase.Content(report)
                Case PageInfo.DateTime : Return New List(Of String) From {DataAccess.Format(DateTime.Now, If(Format, "{0}"))}
                ' Page numbers are fixed at 1 and 1 here, so "{0} / {1}" always prints as "1 / 1",
                ' unlike DevExpress, which fills in the actual page number and page count of the
                ' document.
                Case Else : Return New List(Of String) From {String.Format(If(Format, If(PageInfo = PageInfo.Number, "{0}", "{0} / {1}")), 1, 1)}
            End Select
        End Function
    End Class

    ''' Prints its report inline, over the report source's own data.
    Public Class XRSubreport
        Inherits XRControl
        Public Property ReportSource As XtraReport
        Protected Friend Overrides Function Content(report As XtraReportBase) As List(Of String)
            If ReportSource Is Nothing Then Return New List(Of String)
            Return ReportSource.DocumentLines()
        End Function
    End Class

    Public Class XRCrossBandControl
        Inherits XRControl
        Public Property StartBand As Band
        Public Property EndBand As Band
        Public Property StartPointFloat As Utils.PointFloat
        Public Property EndPointFloat As Utils.PointFloat
    End Class

    Public Class XRCrossBandBox
        Inherits XRCrossBandControl
    End Class

End Namespace
