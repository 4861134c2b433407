Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports ObredexCrmForms
Imports ObredexStokForms
Imports ObredexCommon
Imports ObredexOrderForms
Imports System.Net.Http
Imports DevExpress.XtraGrid.Views.Grid
Imports ObredexComponents
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports ObredexForms
Imports ObredexTeklif.ObredexOrderForms
Imports ObredexTeklif
Imports ObredexTeklif.ObredexCrmForms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmAktServis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The four BarDockControl fields are the form-edge areas where DevExpress bars and the ribbon
    ''' can dock, one for each side: top, bottom, left and right.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' A GridControl shows its data through a view such as a GridView. Each GridColumn belongs to
    ''' one view's Columns collection, so layout changes to a column go through that view, not the
    ''' grid control.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item like this button editor is not a control by itself. A grid column uses it
    ''' as its in-place editor, and one item can serve several columns, so changing its settings or
    ''' handlers affects every column that uses it.
    ''' </summary>
    Friend WithEvents secStkKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This combo box repository item lets a cell take a value that is typed in or picked from its
    ''' item list.
    ''' </summary>
    Friend WithEvents secBirim As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecDovKod As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents s As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents btnSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents txtSerID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A DockPanel can float, dock to a side or auto-hide, and it can hold other panels as tabs.
    ''' </summary>
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents txtbastar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents btnSerInfo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnYazdir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LookUpEdit keeps a key as its EditValue and shows the matching display text from its data
    ''' source. Code that needs the key should read EditValue, not Text.
    ''' </summary>
    Friend WithEvents txtGonderiTipi As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnDepoFis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcarkod As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSatirEkle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatirSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOtomatikGenislik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYukari As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAsagi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisardanAl As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYapistir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSutunSecimi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDetay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A lookup repository item stores a key in the cell and shows its display text, like the
    ''' standalone LookUpEdit.
    ''' </summary>
    Friend WithEvents secKodTipi As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' BehaviorManager attaches behaviors such as drag-and-drop to other controls without
    ''' subclassing them.
    ''' </summary>
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    ''' <summary>
    ''' ToggleSwitch exposes its state as the Boolean IsOn.
    ''' </summary>
    Friend WithEvents chkGaranti As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents btnSiparis As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem opens a drop-down of links to other bar items and has no action of its own.
    ''' </summary>
    Friend WithEvents btnOlustur As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnTasi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtAktId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnTeklif As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' SplitContainerControl divides its area into two panels with a movable splitter between them.
    ''' </summary>
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    ''' <summary>
    ''' Tab pages belong to the tab control's TabPages collection, and only the selected page is
    ''' visible.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents UserDocument1 As ObredexComponents.userDocument
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    ''' <summary>
    ''' A StandaloneBarDockControl lets a bar dock inside a container, such as a group control,
    ''' rather than at a form edge.
    ''' </summary>
    Friend WithEvents StandaloneBarDockControl2 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents panelContainer3 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Every control field here is Friend, so any code in this assembly can reach it. It is also
    ''' WithEvents, so methods in this partial class can bind to its events with Handles. Assigning
    ''' another instance to one of these fields moves those bindings from the old object to the new
    ''' one.
    ''' </summary>
    Friend WithEvents txtMakinaSaati As DevExpress.XtraEditors.TextEdit

#Region "Tanımlar"

    ''' <summary>
    ''' Holds at most one FrmDepoTalep at a time and is Nothing until one is assigned. Assigning a
    ''' new instance only drops this reference; it does not close or dispose the form held before.
    ''' </summary>
    Dim FDepoTalep As FrmDepoTalep
#End Region


End Class
