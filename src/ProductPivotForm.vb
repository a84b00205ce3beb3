' Shows an XPDataView in a pivot grid whose category field is bound to a column the caller
' chooses, and replaces Guid keys in fields named "ids" or "produttore" with their descriptions.
' Both public constructors chain through the private one, which builds the designer controls and
' both caches before the options and data source are set. Each key is fetched from Session once
' and then read from the form's dictionary.
Imports DevExpress.Xpo
Imports DevExpress.XtraPivotGrid
Imports CALTEVEX.COM

Public NotInheritable Class ProductPivotForm
    Private _View As XPDataView
    Dim _fieldName As String = "ids"
    Private PivotGridField4 As DevExpress.XtraPivotGrid.PivotGridField
    Private PivotGridField5 As DevExpress.XtraPivotGrid.PivotGridField
    Private Dict_Merc As Dictionary(Of Guid, CALTEVEX.COM.dati.Merceologiche)
    Private Dict_Produttori As Dictionary(Of Guid, CALTEVEX.COM.dati.produttori)

    Private Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Dict_Merc = New Dictionary(Of Guid, CALTEVEX.COM.dati.Merceologiche)
        Dict_Produttori = New Dictionary(Of Guid, CALTEVEX.COM.dati.produttori)
    End Sub

    Public Sub New(view As XPDataView)
        Me.New(view, "ids")
    End Sub
    Public Sub New(view As XPDataView, fieldName As String)
        ' Must run first, because InitializeComponent creates PivotGrid and CategoryField, which
        ' the following lines use.
        MyClass.New()
        Me.PivotGrid.OptionsView.ShowColumnHeaders = False
        Me.PivotGrid.OptionsView.ShowDataHeaders = False
        Me.PivotGrid.OptionsView.ShowFilterHeaders = False

        _View = view
        Me.CategoryField.FieldName = fieldName
        ' The "z." prefix is dropped only from the caption: "z.marca" gives the caption "marca",
        ' while the field stays bound to "z.marca".
        If fieldName.StartsWith("z.") Then Me.CategoryField.Caption = fieldName.Substring(2)
        Me.PivotGrid.DataSource = _View
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub PivotGrid_FieldValueDisplayText(sender As Object, e As DevExpress.XtraPivotGrid.PivotFieldDisplayTextEventArgs) Handles PivotGrid.FieldValueDisplayText
        ' The lookup applies only to fields named exactly "ids" or "produttore", whatever name the
        ' constructor bound.
        If e.Field Is Nothing Then Return
        If e.Field.FieldName = "ids" Then
            If Dict_Merc Is Nothing Then
                Me.Dict_Merc = New Dictionary(Of Guid, CALTEVEX.COM.dati.Merceologiche)
            End If
            ' A key is cached only when Session finds an object, so a miss keeps the default text
            ' and is looked up again next time.
            If Not Me.Dict_Merc.ContainsKey(e.Value) Then
                Dim value As CALTEVEX.COM.dati.Merceologiche = Session.GetObjectByKey(Of CALTEVEX.COM.dati.Merceologiche)(e.Value)
                If Not value Is Nothing Then
                    Me.Dict_Merc.Add(e.Value, value)
                    e.DisplayText = value.descrizione
                End If
            Else
                e.DisplayText = Me.Dict_Merc(e.Value).descrizione
            End If
        ElseIf e.Field.FieldName = "produttore" Then
            If Me.Dict_Produttori Is Nothing Then
                Me.Dict_Produttori = New Dictionary(Of Guid, CALTEVEX.COM.dati.produttori)
            End If
            If Not Me.Dict_Produttori.ContainsKey(e.Value) Then
                Dim value As CALTEVEX.COM.dati.produttori = Session.GetObjectByKey(Of CALTEVEX.COM.dati.produttori)(e.Value)
                If Not value Is Nothing Then
                    e.DisplayText = value.descrizione
                    Me.Dict_Produttori.Add(e.Value, value)
                End If
            Else
                e.DisplayText = Me.Dict_Produttori(e.Value).descrizione
            End If
        End If

    End Sub

    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles PrintButton.Click
        If (PivotGrid.IsPrintingAvailable) Then
            PivotGrid.ShowRibbonPrintPreview()
        End If
    End Sub
End Class
