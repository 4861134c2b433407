Imports DevExpress.XtraEditors
Imports System.Web
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmService
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Component Designer için gerekli
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds the controls and components of a ribbon form: a lookup editor, a tab page, a grid
    ''' control with a tile view and its columns, lookup and picture repository items, and one
    ''' further component. Each field is Friend WithEvents, so other code in the assembly can reach
    ''' it, and Handles clauses elsewhere in the class attach to the events of whatever instance the
    ''' field currently holds.
    ''' </summary>
    Friend WithEvents txtArizaSec As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents XtraTabPage4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' A TileView draws each data row as a tile, so the TileViewColumn fields below are placed
    ''' inside the tile layout instead of appearing as column headers.
    ''' </summary>
    Friend WithEvents TileView1 As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colSERAKTID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTSERID As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTTARIH As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTDURUM As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' A repository item can be shared by several columns, so changing the lookup source or display
    ''' settings of secDurum, secEkip or secArac affects every column that uses it.
    ''' </summary>
    Friend WithEvents secDurum As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSERAKTEKIP As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents secEkip As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Reassigning any WithEvents field at run time detaches its Handles-based handlers from the
    ''' old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents colSERAKTARAC As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents secArac As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colSERAKTARACKM As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTBASTAR As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTBASSAAT As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTSERSAAT As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTACIKLAMA As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTILKKULKOD As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTILKTAR As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTSONKULKOD As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colSERAKTSONTAR As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumn1 As DevExpress.XtraGrid.Columns.TileViewColumn
    ''' <summary>
    ''' A picture repository item shows a cell's value as an image instead of as text.
    ''' </summary>
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents UserDocument1 As ObredexComponents.userDocument

End Class
