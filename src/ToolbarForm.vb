''' <summary>
''' Base toolbar form that ends itself when its body panel raises Save or Cancel, and passes
''' print-button clicks to an overridable hook. The print button starts hidden, and SetPrintVisible
''' and IsPrintVisible switch and read its visibility. Derived forms can override ConfirmDialog,
''' CancelDialog and OnPrintRequested. They reach the session and bar manager through either the
''' accessor methods or the matching properties.
''' </summary>
Public Class ToolbarForm
    Protected Friend DataSession As DevExpress.Xpo.Session = Nothing
    Protected Friend Validator As RecordCheckHandler

    Friend Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    End Sub

    ''' <summary>
    ''' Setting DialogResult is enough to end a modal form, so only a modeless form needs an
    ''' explicit Close; CancelDialog follows the same rule.
    ''' </summary>
    Protected Friend Overridable Sub ConfirmDialog()
        If Me.Modal Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Me.Close()
        End If
    End Sub

    Protected Friend Overridable Sub CancelDialog()
        If Me.Modal Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Shows a date range on two static bar items, each date in the current culture's short date
    ''' format.
    ''' </summary>
    Protected Friend Sub SetDateCaptions(ByVal d1 As DateTime, ByVal d2 As DateTime)
        _BarStaticItemDate1.Caption = "dal: " & d1.ToShortDateString
        _BarStaticItemDate2.Caption = "al: " & d2.ToShortDateString
    End Sub

    Protected Friend Function IsPrintVisible() As Boolean
        Return _BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
    End Function

    Protected Friend Sub SetPrintVisible(ByVal k As Boolean)

        If Not k Then
            _BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            _BarButtonItem1.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Protected Friend Overridable Sub OnPrintRequested()
    End Sub

    Private Sub _pnl_corpo_Save() Handles _pnl_corpo.Save
        ConfirmDialog()
    End Sub

    Private Sub _pnl_corpo_Cancel() Handles _pnl_corpo.Cancel
        CancelDialog()
    End Sub

    Private Sub _BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles _BarButtonItem1.ItemClick
        OnPrintRequested()
    End Sub

    ''' <summary>The form's session and bar manager, as the derived designers name them.</summary>
    Protected Friend Function GetSession() As DevExpress.Xpo.Session
        Return _Session
    End Function

    Protected Friend Function GetBarManager() As DevExpress.XtraBars.BarManager
        Return _BarManager1
    End Function

    Protected Friend ReadOnly Property Session As DevExpress.Xpo.Session
        Get
            Return _Session
        End Get
    End Property

    Protected Friend ReadOnly Property BarManager As DevExpress.XtraBars.BarManager
        Get
            Return _BarManager1
        End Get
    End Property

    ''' <summary>
    ''' Both parameters are ByRef, so a handler reports its verdict by setting result and can also
    ''' replace the item it was given.
    ''' </summary>
    Protected Friend Delegate Sub RecordCheckHandler(ByRef item As CALTEVEX.COM.dati.BASE_ALL, ByRef result As Boolean)
End Class
