' Exposes six properties of a DevExpress LayoutControlItem to a property grid, each with an
' Italian description attribute. Every getter and setter goes straight through Item to the wrapped
' object, so nothing is cached and changes apply to the layout item at once.
Imports DevExpress.XtraLayout
Imports DevExpress.Utils
Imports System.ComponentModel
Imports DevExpress.XtraLayout.Utils

Public Class clsLayoutItemPropertyWrapper
    Inherits BasePropertyGridObjectWrapper

    Public Sub New()
    End Sub

    ''' <summary>
    ''' TryCast yields Nothing when the wrapped object is not a LayoutControlItem, and every
    ''' property below would then fail with a NullReferenceException.
    ''' </summary>
    Protected ReadOnly Property Item() As LayoutControlItem
        Get
            Return TryCast(WrappedObject, LayoutControlItem)
        End Get
    End Property

    <Description("Imposta il testo del controllo")> _
    Public Property Text() As String
        Get
            Return Item.Text
        End Get
        Set(ByVal value As String)
            Item.Text = value
        End Set
    End Property

    <Description("Imposta la posizione del testo")> _
    Public Property TextLocation() As Locations
        Get
            Return Item.TextLocation
        End Get
        Set(ByVal value As Locations)
            Item.TextLocation = value
        End Set
    End Property

    <Description("Mostra o Nasconde il testo")> _
    Public Property TextVisible() As Boolean
        Get
            Return Item.TextVisible
        End Get
        Set(ByVal value As Boolean)
            Item.TextVisible = value
        End Set
    End Property

    ''' <summary>
    ''' Maps to the caption appearance font, so it changes the item's label text, not the control
    ''' the item holds.
    ''' </summary>
    <Description("Imposta il font dell'oggetto")> _
    Public Property Font() As Font
        Get
            Return Item.AppearanceItemCaption.Font
        End Get
        Set(ByVal value As Font)
            Item.AppearanceItemCaption.Font = value
        End Set
    End Property

    <Description("Imposta lo spazio intorno all'oggetto")> _
    Public Property Padding() As Padding
        Get
            Return Item.Padding
        End Get
        Set(ByVal value As Padding)
            Item.Padding = value
        End Set
    End Property

    <Description("Imposta la visibilità dell'oggetto")> _
    Public Property visible() As LayoutVisibility
        Get
            Return Item.Visibility
        End Get
        Set(ByVal value As LayoutVisibility)
            Item.Visibility = value
        End Set
    End Property
    ''' <summary>
    ''' Returns a new wrapper with no wrapped object of its own; this method does not set
    ''' WrappedObject.
    ''' </summary>
    Public Overrides Function Clone() As BasePropertyGridObjectWrapper
        Return New clsLayoutItemPropertyWrapper()
    End Function

End Class
