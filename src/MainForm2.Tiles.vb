' Declares the parts of the form's WindowsUI-style view: tile containers holding tiles, documents,
' one page, two background workers and two alert controls. Every field is Friend WithEvents, so
' any method of this partial class whose Handles clause names a field is connected to whatever
' instance the field currently holds. Until a field is assigned it holds Nothing and raises no
' events. The form derives from XtraForm, the skinned form base class of the same library.
Partial Public NotInheritable Class MainForm2

    Inherits DevExpress.XtraEditors.XtraForm
    ''' <summary>
    ''' Because the field is WithEvents, assigning a different container detaches Handles-declared
    ''' handlers from the old instance and attaches them to the new one, and setting it to Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents TileContainer7 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents Tile29 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile30 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile31 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    ''' <summary>
    ''' A BackgroundWorker runs its DoWork handler on a thread-pool thread. Only ProgressChanged and
    ''' RunWorkerCompleted are raised back on the thread that called RunWorkerAsync when that
    ''' thread, like this form's UI thread, has a synchronization context, so controls should be
    ''' touched only from those two handlers.
    ''' </summary>
    Friend WithEvents _backgroundWorker1 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Alert windows are forms, so they should be shown from the UI thread, for example from a
    ''' worker's RunWorkerCompleted handler rather than from its DoWork handler.
    ''' </summary>
    Friend WithEvents _alertControl1 As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents Tile32 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    ''' <summary>
    ''' Declaring a Document next to a Tile does not link the two; which document a tile activates
    ''' is set on the tile itself.
    ''' </summary>
    Friend WithEvents Document18 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile33 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document19 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile34 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document20 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Document21 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile36 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document22 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile37 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document23 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile38 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document24 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile39 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    ''' <summary>
    ''' This is the only Page field in this class; a WindowsUI Page hosts a single document.
    ''' </summary>
    Friend WithEvents Page4 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents Document25 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile40 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents TileContainer8 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents Tile41 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile42 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents TileContainer9 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents Tile43 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile44 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile45 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Tile46 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document26 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile47 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document27 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile48 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document28 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile49 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document29 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile50 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents TileContainer10 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents Tile51 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document30 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents _alertControl2 As DevExpress.XtraBars.Alerter.AlertControl
    ''' <summary>
    ''' This worker is an instance separate from _backgroundWorker1, so the two can run at once.
    ''' Calling RunWorkerAsync on either one while its IsBusy is True throws
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents _backgroundWorker2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Tile52 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents TileContainer11 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents Tile53 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document31 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents Tile54 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents Document32 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
End Class
