' Stand-in for DevExpress.XtraReports.UserDesigner: a plain window over the opened report's text.
Namespace DevExpress.XtraReports.UserDesigner

    Public Enum ReportCommand
        NewReport
        OpenFile
        SaveFile
        SaveFileAs
    End Enum

    Public Enum CommandVisibility
        None
        All
    End Enum

    Public Class DesignerLoadedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' A read-only text box of the report's document lines, where DevExpress gives an editable
    ''' design surface; handlers are only stored in a list here.
    ''' </summary>
    Public Class XRDesignPanel
        Inherits TextBox
        Public Sub New()
            Multiline = True : [ReadOnly] = True : ScrollBars = ScrollBars.Both : Dock = DockStyle.Fill : WordWrap = False
        End Sub
        Public Property Report As UI.XtraReport
        Public ReadOnly Property CommandHandlers As New List(Of Object)
        Public Sub AddCommandHandler(handler As Object)
            CommandHandlers.Add(handler)
        End Sub
        Public Sub CloseReport()
            Report = Nothing
            Lines = New String() {}
        End Sub
    End Class

    Public Class XRDesignMdiController
        Friend Host As Form
        Private ReadOnly _hidden As New List(Of ReportCommand)
        Public Property ActiveDesignPanel As XRDesignPanel
        Public Event DesignPanelLoaded As EventHandler(Of DesignerLoadedEventArgs)
        ''' <summary>
        ''' Hidden commands are only recorded here, whereas DevExpress removes them from the
        ''' designer's menus and ribbon.
        ''' </summary>
        Public Sub SetCommandVisibility(command As ReportCommand, visibility As CommandVisibility)
            If visibility = CommandVisibility.None Then _hidden.Add(command) Else _hidden.Remove(command)
        End Sub
        Public Sub OpenReport(report As UI.XtraReport)
            ActiveDesignPanel = New XRDesignPanel With {.Report = report, .Lines = report.DocumentLines().ToArray()}
            Host?.Controls.Add(ActiveDesignPanel)
            RaiseEvent DesignPanelLoaded(ActiveDesignPanel, New DesignerLoadedEventArgs())
        End Sub
    End Class

    Public Class DesignRibbonPage
        Public Property Visible As Boolean = True
    End Class

    Public Class DesignRibbon
        Public ReadOnly Property Pages As New List(Of DesignRibbonPage) From {New DesignRibbonPage, New DesignRibbonPage, New DesignRibbonPage}
    End Class

    Public Class XRDesignRibbonForm
        Inherits Form
        Public Sub New()
            Size = New Size(800, 900)
            DesignMdiController.Host = Me
        End Sub
        Public ReadOnly Property DesignMdiController As New XRDesignMdiController
        Public ReadOnly Property Ribbon As New DesignRibbon
    End Class

End Namespace
