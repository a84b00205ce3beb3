Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors.Repository


Partial Public NotInheritable Class MainForm2
    Inherits XtraForm


#Region "DICHIARAZIONI"

    ''' <summary>
    ''' Each Tile and Document field is declared WithEvents, so any handler in this class that names
    ''' one of them in a Handles clause follows the field's current value: assigning a new instance
    ''' moves the handler to it, and assigning Nothing detaches it.
    ''' </summary>
    Friend WithEvents Tile55 As Tile
    Friend WithEvents Document33 As Document
    Friend WithEvents Tile56 As Tile
    Friend WithEvents Document34 As Document
    Friend WithEvents Tile57 As Tile
    Friend WithEvents Document35 As Document
    Friend WithEvents Tile58 As Tile
    Friend WithEvents Tile59 As Tile
    Friend WithEvents Document36 As Document
    Friend WithEvents Tile60 As Tile
    Friend WithEvents Document37 As Document
    Friend WithEvents Tile61 As Tile
    Friend WithEvents Tile62 As Tile
    Friend WithEvents Document38 As Document
    Friend WithEvents Tile63 As Tile
    Friend WithEvents Document39 As Document
    Friend WithEvents Tile64 As Tile
    Friend WithEvents Document40 As Document
    Friend WithEvents Tile65 As Tile
    ''' <summary>
    ''' TileContainer12 is a WindowsUI container that arranges tiles in groups; declaring it places
    ''' no tile inside it, because that happens only when tiles are added to its Items collection.
    ''' </summary>
    Friend WithEvents TileContainer12 As TileContainer
    Friend WithEvents Tile66 As Tile
    Friend WithEvents Tile67 As Tile
    Friend WithEvents Document41 As Document
    Friend WithEvents Tile68 As Tile
    Friend WithEvents Document42 As Document
    Friend WithEvents Tile69 As Tile
    ''' <summary>
    ''' Replacing this worker unhooks its handlers from the old instance even while it is still
    ''' running. The old instance's progress and completion events then reach no handler.
    ''' </summary>
    Friend WithEvents _backgroundWorker3 As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace these fields, not only this
    ''' form, and each replacement rewires its Handles-based handlers in the same way.
    ''' </summary>
    Friend WithEvents Tile70 As Tile
    Friend WithEvents TileContainer13 As TileContainer
    Friend WithEvents Tile71 As Tile
    Friend WithEvents Document43 As Document
    Friend WithEvents Tile72 As Tile
    ''' <summary>
    ''' Page5 and Page6 are WindowsUI Page containers, each holding a single Document that it shows
    ''' at full size when activated.
    ''' </summary>
    Friend WithEvents Page5 As Page
    Friend WithEvents Document44 As Document
    Friend WithEvents Page6 As Page
    Friend WithEvents Tile73 As Tile
    Friend WithEvents Document45 As Document
    Friend WithEvents Tile74 As Tile
    Friend WithEvents Document46 As Document
    Friend WithEvents Tile75 As Tile
    Friend WithEvents Document47 As Document
    ''' <summary>
    ''' Like TileContainer12 and TileContainer13, this container starts empty until tiles are added
    ''' to its Items collection.
    ''' </summary>
    Friend WithEvents TileContainer14 As TileContainer
    Friend WithEvents Tile76 As Tile
    Friend WithEvents Tile77 As Tile
    Friend WithEvents Document48 As Document
    Friend WithEvents Tile78 As Tile
    Friend WithEvents Document49 As Document
    Friend WithEvents Tile79 As Tile
    Friend WithEvents Document50 As Document
    Friend WithEvents Tile80 As Tile
    Friend WithEvents Document51 As Document
    Friend WithEvents Tile81 As Tile
    Friend WithEvents Document52 As Document
    Friend WithEvents Tile82 As Tile
    Friend WithEvents Document53 As Document
    Friend WithEvents Tile83 As Tile
    Friend WithEvents Document54 As Document
    Friend WithEvents Tile84 As Tile
    ''' <summary>
    ''' TileContainer15 is the last container declared here; the ROUTINES and PROPRIETA' regions
    ''' below are empty.
    ''' </summary>
    Friend WithEvents TileContainer15 As TileContainer

#End Region


#Region "ROUTINES"


#Region "GLOBALI"


#End Region


#Region "SPECIFICHE"


#End Region


#End Region


#Region "PROPRIETA'"


#End Region


End Class
