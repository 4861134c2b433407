Partial Class FrmService
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmService))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim ButtonImageOptions2 As DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions = New DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableColumnDefinition2 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim TableRowDefinition1 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition2 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableRowDefinition3 As DevExpress.XtraEditors.TableLayout.TableRowDefinition = New DevExpress.XtraEditors.TableLayout.TableRowDefinition()
        Dim TableSpan1 As DevExpress.XtraEditors.TableLayout.TableSpan = New DevExpress.XtraEditors.TableLayout.TableSpan()
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement5 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement6 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions9 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject33 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject34 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject35 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject36 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim EditorButtonImageOptions10 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject37 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject38 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject39 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject40 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions11 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject41 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject42 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject43 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject44 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions12 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject45 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject46 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject47 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject48 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions13 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject49 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject50 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject51 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject52 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        TileViewColumn1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        colSERAKTEKIP = New DevExpress.XtraGrid.Columns.TileViewColumn()
        secEkip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        colSERAKTDURUM = New DevExpress.XtraGrid.Columns.TileViewColumn()
        secDurum = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        colSERAKTTARIH = New DevExpress.XtraGrid.Columns.TileViewColumn()
        colSERAKTACIKLAMA = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.btn_Kaydet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_KaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_Yeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_Liste = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_Sil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnyazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.SkinDropDownButtonItem1 = New DevExpress.XtraBars.SkinDropDownButtonItem()
        Me.btnListService = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_Aktivite = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_Servis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.btn_Yazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage()
        Me.UserDocument1 = New ObredexComponents.userDocument()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl2 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl25 = New DevExpress.XtraEditors.GroupControl()
        Me.lblOzkod5 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod5 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtozkod2 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblOzkod3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod3 = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtozkod1 = New DevExpress.XtraEditors.ButtonEdit()
        Me.lblOzkod4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblOzkod1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtozkod4 = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.txtKategoriKod = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn50 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.secBtnSil = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtArizaSec = New DevExpress.XtraEditors.LookUpEdit()
        Me.XtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colSERAKTID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTSERID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTARAC = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.secArac = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSERAKTARACKM = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTBASTAR = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTBASSAAT = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTSERSAAT = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTILKKULKOD = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTILKTAR = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTSONKULKOD = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTSONTAR = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.chkGaranti = New DevExpress.XtraEditors.ToggleSwitch()
        Me.txtservisbastarih = New DevExpress.XtraEditors.DateEdit()
        Me.txtarizatalep = New DevExpress.XtraEditors.MemoEdit()
        Me.txtkayitno = New DevExpress.XtraEditors.TextEdit()
        Me.txtarizalabel = New DevExpress.XtraEditors.LabelControl()
        Me.txtservistarihlabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbitis = New DevExpress.XtraEditors.TimeEdit()
        Me.txtservisbittar = New DevExpress.XtraEditors.DateEdit()
        Me.txtbaslangic = New DevExpress.XtraEditors.TimeEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.btnStkInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtservisno = New DevExpress.XtraEditors.TextEdit()
        Me.txtoncelikdurumu = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.chkServis = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkcins = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtstkkod = New DevExpress.XtraEditors.ButtonEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtkayittarih = New DevExpress.XtraEditors.DateEdit()
        Me.txttemsilci = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtSeriNo = New DevExpress.XtraEditors.ButtonEdit()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.btnCarInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.txteposta = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.txtbildirentel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCarKod = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtadres = New DevExpress.XtraEditors.MemoEdit()
        Me.txtyetkili = New DevExpress.XtraEditors.TextEdit()
        Me.txtCarUnvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtil = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtilce = New DevExpress.XtraEditors.ButtonEdit()
        Me.txtulke = New DevExpress.XtraEditors.ButtonEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        CType(RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(secEkip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(secDurum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(XtraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl2.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(GroupControl25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl25.SuspendLayout()
        CType(txtozkod5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtozkod2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtozkod3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtozkod1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtozkod4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl8.SuspendLayout()
        CType(Me.txtKategoriKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl5.SuspendLayout()
        CType(GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(secSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(secBtnSil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.txtArizaSec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage4.SuspendLayout()
        CType(GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(secArac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        CType(chkGaranti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtservisbastarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtservisbastarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtarizatalep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtkayitno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtbitis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtservisbittar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtservisbittar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtbaslangic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtservisno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtoncelikdurumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(chkServis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtstkcins.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtstkkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtkayittarih.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtkayittarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txttemsilci.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtSeriNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(txteposta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtbildirentel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCarKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtadres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtyetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtilce.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(txtulke.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        CType(BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'TileViewColumn1
        TileViewColumn1.Caption = "TileViewColumn1"
        TileViewColumn1.ColumnEdit = Me.RepositoryItemPictureEdit1
        TileViewColumn1.FieldName = "RESIM"
        TileViewColumn1.Name = "TileViewColumn1"
        TileViewColumn1.Visible = True
        TileViewColumn1.VisibleIndex = 15
        'RepositoryItemPictureEdit1
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        'colSERAKTEKIP
        colSERAKTEKIP.ColumnEdit = Me.secEkip
        colSERAKTEKIP.FieldName = "SERAKTEKIP"
        colSERAKTEKIP.Name = "colSERAKTEKIP"
        colSERAKTEKIP.Visible = True
        colSERAKTEKIP.VisibleIndex = 4
        'secEkip
        Me.secEkip.AutoHeight = False
        Me.secEkip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secEkip.Name = "secEkip"
        'colSERAKTDURUM
        colSERAKTDURUM.ColumnEdit = Me.secDurum
        colSERAKTDURUM.FieldName = "SERAKTDURUM"
        colSERAKTDURUM.Name = "colSERAKTDURUM"
        colSERAKTDURUM.Visible = True
        colSERAKTDURUM.VisibleIndex = 3
        'secDurum
        Me.secDurum.AutoHeight = False
        Me.secDurum.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDurum.Name = "secDurum"
        'colSERAKTTARIH
        colSERAKTTARIH.FieldName = "SERAKTTARIH"
        colSERAKTTARIH.Name = "colSERAKTTARIH"
        colSERAKTTARIH.Visible = True
        colSERAKTTARIH.VisibleIndex = 2
        'colSERAKTACIKLAMA
        colSERAKTACIKLAMA.FieldName = "SERAKTACIKLAMA"
        colSERAKTACIKLAMA.Name = "colSERAKTACIKLAMA"
        colSERAKTACIKLAMA.Visible = True
        colSERAKTACIKLAMA.VisibleIndex = 10
        'RibbonControl1
        Me.RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Blue
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.btn_Kaydet, Me.BarButtonItem1, Me.btn_KaydetYeni, Me.btn_Yeni, Me.btn_Liste, Me.btn_Sil, Me.btnyazdir, Me.BarButtonItem4, Me.SkinDropDownButtonItem1, Me.btnListService, Me.btn_Aktivite, Me.BarButtonItem2, Me.btn_Servis, Me.BarButtonItem3})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 18
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonCaptionAlignment = DevExpress.XtraBars.Ribbon.RibbonCaptionAlignment.Center
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2019
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.ShowToolbarCustomizeItem = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1427, 73)
        Me.RibbonControl1.Toolbar.ShowCustomizeItem = False
        'btn_Kaydet
        Me.btn_Kaydet.Caption = "Kaydet"
        Me.btn_Kaydet.Id = 1
        Me.btn_Kaydet.ImageOptions.Image = CType(resources.GetObject("btn_Kaydet.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Kaydet.ImageOptions.LargeImage = CType(resources.GetObject("btn_Kaydet.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_Kaydet.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.btn_Kaydet.Name = "btn_Kaydet"
        'BarButtonItem1
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 2
        Me.BarButtonItem1.Name = "BarButtonItem1"
        'btn_KaydetYeni
        Me.btn_KaydetYeni.Caption = "Kaydet && Yeni"
        Me.btn_KaydetYeni.Id = 3
        Me.btn_KaydetYeni.ImageOptions.Image = CType(resources.GetObject("btn_KaydetYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_KaydetYeni.ImageOptions.LargeImage = CType(resources.GetObject("btn_KaydetYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_KaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btn_KaydetYeni.Name = "btn_KaydetYeni"
        'btn_Yeni
        Me.btn_Yeni.Caption = "Yeni"
        Me.btn_Yeni.Id = 4
        Me.btn_Yeni.ImageOptions.Image = CType(resources.GetObject("btn_Yeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Yeni.ImageOptions.LargeImage = CType(resources.GetObject("btn_Yeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_Yeni.Name = "btn_Yeni"
        'btn_Liste
        Me.btn_Liste.Caption = "Servis Liste"
        Me.btn_Liste.Id = 6
        Me.btn_Liste.ImageOptions.Image = CType(resources.GetObject("btn_Liste.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Liste.ImageOptions.LargeImage = CType(resources.GetObject("btn_Liste.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_Liste.Name = "btn_Liste"
        'btn_Sil
        Me.btn_Sil.Caption = "Sil"
        Me.btn_Sil.Enabled = False
        Me.btn_Sil.Id = 9
        Me.btn_Sil.ImageOptions.Image = CType(resources.GetObject("btn_Sil.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Sil.ImageOptions.LargeImage = CType(resources.GetObject("btn_Sil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_Sil.Name = "btn_Sil"
        'btnyazdir
        Me.btnyazdir.Caption = "&Yazdır"
        Me.btnyazdir.Enabled = False
        Me.btnyazdir.Id = 10
        Me.btnyazdir.ImageOptions.Image = CType(resources.GetObject("btnyazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btnyazdir.ImageOptions.LargeImage = CType(resources.GetObject("btnyazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnyazdir.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnyazdir.Name = "btnyazdir"
        Me.btnyazdir.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.btnyazdir.VisibleInSearchMenu = False
        'BarButtonItem4
        Me.BarButtonItem4.Caption = "Kapat"
        Me.BarButtonItem4.Id = 11
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        'SkinDropDownButtonItem1
        Me.SkinDropDownButtonItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SkinDropDownButtonItem1.Id = 12
        Me.SkinDropDownButtonItem1.Name = "SkinDropDownButtonItem1"
        'btnListService
        Me.btnListService.Caption = "Servis / Talep Listesi"
        Me.btnListService.Id = 13
        Me.btnListService.ImageOptions.Image = My.Resources.Resources.chartsshowlegend_16x161
        Me.btnListService.ImageOptions.LargeImage = My.Resources.Resources.chartsshowlegend_32x32
        Me.btnListService.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F7)
        Me.btnListService.Name = "btnListService"
        'btn_Aktivite
        Me.btn_Aktivite.Caption = "Aktiviteler"
        Me.btn_Aktivite.Id = 14
        Me.btn_Aktivite.ImageOptions.Image = CType(resources.GetObject("btn_Aktivite.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Aktivite.Name = "btn_Aktivite"
        'BarButtonItem2
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 15
        Me.BarButtonItem2.Name = "BarButtonItem2"
        'btn_Servis
        Me.btn_Servis.Caption = "Servis İşlemleri"
        Me.btn_Servis.Id = 16
        Me.btn_Servis.ImageOptions.Image = CType(resources.GetObject("btn_Servis.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Servis.ImageOptions.LargeImage = CType(resources.GetObject("btn_Servis.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_Servis.Name = "btn_Servis"
        'BarButtonItem3
        Me.BarButtonItem3.Caption = "Servis Hareket Listesi"
        Me.BarButtonItem3.Id = 17
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        'RibbonPage1
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Servis Yönetimi"
        'RibbonPageGroup1
        Me.RibbonPageGroup1.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btn_Kaydet)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btn_KaydetYeni)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btn_Yeni, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btn_Sil)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btn_Aktivite, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnyazdir)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnListService)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "İşlemler"
        'RibbonPageGroup2
        Me.RibbonPageGroup2.Alignment = DevExpress.XtraBars.Ribbon.RibbonPageGroupAlignment.Far
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btn_Servis)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Servis İşlemleri"
        'RibbonPage2
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        'btn_Yazdir
        Me.btn_Yazdir.Caption = "Yazdır"
        Me.btn_Yazdir.Id = 5
        Me.btn_Yazdir.ImageOptions.Image = CType(resources.GetObject("btn_Yazdir.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_Yazdir.ImageOptions.LargeImage = CType(resources.GetObject("btn_Yazdir.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_Yazdir.Name = "btn_Yazdir"
        'XtraTabPage3
        Me.XtraTabPage3.Controls.Add(Me.UserDocument1)
        Me.XtraTabPage3.ImageOptions.Image = CType(resources.GetObject("XtraTabPage3.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage3.Name = "XtraTabPage3"
        Me.XtraTabPage3.Size = New System.Drawing.Size(1425, 527)
        Me.XtraTabPage3.Text = "Doküman"
        'UserDocument1
        Me.UserDocument1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserDocument1.Location = New System.Drawing.Point(0, 0)
        Me.UserDocument1.Name = "UserDocument1"
        Me.UserDocument1.Size = New System.Drawing.Size(1425, 527)
        Me.UserDocument1.TabIndex = 0
        'XtraTabPage2
        Me.XtraTabPage2.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1425, 547)
        Me.XtraTabPage2.Text = "Servis Talep Tanımlama"
        'PanelControl1
        Me.PanelControl1.Controls.Add(Me.XtraTabControl2)
        Me.PanelControl1.Controls.Add(Me.GroupControl3)
        Me.PanelControl1.Controls.Add(Me.GroupControl2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelControl1.Size = New System.Drawing.Size(1425, 547)
        Me.PanelControl1.TabIndex = 7
        'XtraTabControl2
        Me.XtraTabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.XtraTabControl2.Location = New System.Drawing.Point(1002, 7)
        Me.XtraTabControl2.Name = "XtraTabControl2"
        Me.XtraTabControl2.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl2.Size = New System.Drawing.Size(415, 532)
        Me.XtraTabControl2.TabIndex = 1
        Me.XtraTabControl2.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage4})
        'XtraTabPage1
        Me.XtraTabPage1.Controls.Add(Me.GroupControl25)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl8)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl5)
        Me.XtraTabPage1.ImageOptions.Image = My.Resources.Resources.information_16x16
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(413, 506)
        Me.XtraTabPage1.Text = "Servis Bilgileri"
        'GroupControl25
        Me.GroupControl25.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl25.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl25.Controls.Add(Me.lblOzkod5)
        Me.GroupControl25.Controls.Add(Me.txtozkod5)
        Me.GroupControl25.Controls.Add(Me.txtozkod2)
        Me.GroupControl25.Controls.Add(Me.lblOzkod3)
        Me.GroupControl25.Controls.Add(Me.lblOzkod2)
        Me.GroupControl25.Controls.Add(Me.txtozkod3)
        Me.GroupControl25.Controls.Add(Me.txtozkod1)
        Me.GroupControl25.Controls.Add(Me.lblOzkod4)
        Me.GroupControl25.Controls.Add(Me.lblOzkod1)
        Me.GroupControl25.Controls.Add(Me.txtozkod4)
        Me.GroupControl25.Location = New System.Drawing.Point(1, 316)
        Me.GroupControl25.Name = "GroupControl25"
        Me.GroupControl25.Size = New System.Drawing.Size(413, 170)
        Me.GroupControl25.TabIndex = 2
        Me.GroupControl25.Text = "Özel Kod Bilgileri"
        'lblOzkod5
        Me.lblOzkod5.Location = New System.Drawing.Point(10, 135)
        Me.lblOzkod5.Name = "lblOzkod5"
        Me.lblOzkod5.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod5.TabIndex = 32
        Me.lblOzkod5.Text = "Özel Kod 5"
        'txtozkod5
        Me.txtozkod5.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtozkod5.EnterMoveNextControl = True
        Me.txtozkod5.Location = New System.Drawing.Point(107, 132)
        Me.txtozkod5.Name = "txtozkod5"
        Me.txtozkod5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod5.Size = New System.Drawing.Size(294, 22)
        Me.txtozkod5.TabIndex = 4
        Me.txtozkod5.Tag = "5"
        'txtozkod2
        Me.txtozkod2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtozkod2.EditValue = ""
        Me.txtozkod2.EnterMoveNextControl = True
        Me.txtozkod2.Location = New System.Drawing.Point(107, 57)
        Me.txtozkod2.Name = "txtozkod2"
        Me.txtozkod2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod2.Size = New System.Drawing.Size(294, 22)
        Me.txtozkod2.TabIndex = 1
        Me.txtozkod2.Tag = "2"
        'lblOzkod3
        Me.lblOzkod3.Location = New System.Drawing.Point(10, 85)
        Me.lblOzkod3.Name = "lblOzkod3"
        Me.lblOzkod3.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod3.TabIndex = 27
        Me.lblOzkod3.Text = "Özel Kod 3"
        'lblOzkod2
        Me.lblOzkod2.Location = New System.Drawing.Point(10, 60)
        Me.lblOzkod2.Name = "lblOzkod2"
        Me.lblOzkod2.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod2.TabIndex = 25
        Me.lblOzkod2.Text = "Özel Kod 2"
        'txtozkod3
        Me.txtozkod3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtozkod3.EditValue = ""
        Me.txtozkod3.EnterMoveNextControl = True
        Me.txtozkod3.Location = New System.Drawing.Point(107, 82)
        Me.txtozkod3.Name = "txtozkod3"
        Me.txtozkod3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod3.Size = New System.Drawing.Size(294, 22)
        Me.txtozkod3.TabIndex = 2
        Me.txtozkod3.Tag = "3"
        'txtozkod1
        Me.txtozkod1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtozkod1.EditValue = ""
        Me.txtozkod1.EnterMoveNextControl = True
        Me.txtozkod1.Location = New System.Drawing.Point(107, 32)
        Me.txtozkod1.Name = "txtozkod1"
        Me.txtozkod1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod1.Size = New System.Drawing.Size(294, 22)
        Me.txtozkod1.TabIndex = 0
        Me.txtozkod1.Tag = "1"
        'lblOzkod4
        Me.lblOzkod4.Location = New System.Drawing.Point(10, 110)
        Me.lblOzkod4.Name = "lblOzkod4"
        Me.lblOzkod4.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod4.TabIndex = 29
        Me.lblOzkod4.Text = "Özel Kod 4"
        'lblOzkod1
        Me.lblOzkod1.Location = New System.Drawing.Point(10, 35)
        Me.lblOzkod1.Name = "lblOzkod1"
        Me.lblOzkod1.Size = New System.Drawing.Size(51, 13)
        Me.lblOzkod1.TabIndex = 23
        Me.lblOzkod1.Text = "Özel Kod 1"
        'txtozkod4
        Me.txtozkod4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtozkod4.EditValue = ""
        Me.txtozkod4.EnterMoveNextControl = True
        Me.txtozkod4.Location = New System.Drawing.Point(107, 107)
        Me.txtozkod4.Name = "txtozkod4"
        Me.txtozkod4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtozkod4.Size = New System.Drawing.Size(294, 22)
        Me.txtozkod4.TabIndex = 3
        Me.txtozkod4.Tag = "4"
        'GroupControl8
        Me.GroupControl8.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl8.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl8.Controls.Add(Me.txtKategoriKod)
        Me.GroupControl8.Controls.Add(Me.LabelControl1)
        ButtonImageOptions1.Image = CType(resources.GetObject("ButtonImageOptions1.Image"), System.Drawing.Image)
        Me.GroupControl8.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Kategori Tanımları", True, ButtonImageOptions1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl8.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl8.Location = New System.Drawing.Point(1, 242)
        Me.GroupControl8.Name = "GroupControl8"
        Me.GroupControl8.Size = New System.Drawing.Size(413, 68)
        Me.GroupControl8.TabIndex = 1
        Me.GroupControl8.Text = "Kategori Seçimi"
        'txtKategoriKod
        Me.txtKategoriKod.EnterMoveNextControl = True
        Me.txtKategoriKod.Location = New System.Drawing.Point(110, 35)
        Me.txtKategoriKod.Name = "txtKategoriKod"
        EditorButtonImageOptions6.Image = CType(resources.GetObject("EditorButtonImageOptions6.Image"), System.Drawing.Image)
        Me.txtKategoriKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtKategoriKod.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtKategoriKod.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SERTIPID", "SERTIPID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SERTIPACIKLAMA", "Açıklama")})
        Me.txtKategoriKod.Properties.NullText = "Kategori Seçiniz ..."
        Me.txtKategoriKod.Size = New System.Drawing.Size(291, 22)
        Me.txtKategoriKod.TabIndex = 0
        'LabelControl1
        Me.LabelControl1.Location = New System.Drawing.Point(13, 40)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl1.TabIndex = 21
        Me.LabelControl1.Text = "Kategori"
        'GroupControl5
        Me.GroupControl5.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl5.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl5.Controls.Add(Me.GridControl1)
        Me.GroupControl5.Controls.Add(Me.PanelControl2)
        ButtonImageOptions2.Image = CType(resources.GetObject("ButtonImageOptions2.Image"), System.Drawing.Image)
        Me.GroupControl5.CustomHeaderButtons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraEditors.ButtonsPanelControl.GroupBoxButton("Arıza Tanımları", True, ButtonImageOptions2, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, "", -1, True, Nothing, True, False, True, Nothing, -1)})
        Me.GroupControl5.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupControl5.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl5.Name = "GroupControl5"
        Me.GroupControl5.Size = New System.Drawing.Size(413, 236)
        Me.GroupControl5.TabIndex = 0
        Me.GroupControl5.Text = "Arıza Kodları Seçimi"
        'GridControl1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 57)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secBtnSil, Me.secSil, Me.RepositoryItemMemoEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(409, 177)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        'GridView1
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 40
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn5, Me.GridColumn6, Me.GridColumn1, Me.GridColumn50})
        Me.GridView1.CustomizationFormBounds = New System.Drawing.Rectangle(1224, 26, 252, 436)
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.LevelIndent = 0
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.PreviewIndent = 0
        'GridColumn5
        Me.GridColumn5.Caption = "Arıza Kodu"
        Me.GridColumn5.FieldName = "ARIZAKOD"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "OPRDURUM", "{0}")})
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 1
        Me.GridColumn5.Width = 84
        'GridColumn6
        Me.GridColumn6.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceCell.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.GridColumn6.Caption = " Açıklama"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumn6.FieldName = "ARIZAACIK"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 2
        Me.GridColumn6.Width = 186
        'RepositoryItemMemoEdit1
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        'GridColumn1
        Me.GridColumn1.Caption = "id"
        Me.GridColumn1.FieldName = "SERARIZAID"
        Me.GridColumn1.Name = "GridColumn1"
        'GridColumn50
        Me.GridColumn50.ColumnEdit = Me.secSil
        Me.GridColumn50.Name = "GridColumn50"
        Me.GridColumn50.OptionsFilter.AllowFilter = False
        Me.GridColumn50.Visible = True
        Me.GridColumn50.VisibleIndex = 0
        Me.GridColumn50.Width = 42
        'secSil
        Me.secSil.AutoHeight = False
        Me.secSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secSil.Name = "secSil"
        Me.secSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        'secBtnSil
        Me.secBtnSil.AutoHeight = False
        Me.secBtnSil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.secBtnSil.Name = "secBtnSil"
        Me.secBtnSil.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        'PanelControl2
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtArizaSec)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(2, 22)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Padding = New System.Windows.Forms.Padding(5)
        Me.PanelControl2.Size = New System.Drawing.Size(409, 35)
        Me.PanelControl2.TabIndex = 1
        'txtArizaSec
        Me.txtArizaSec.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtArizaSec.Location = New System.Drawing.Point(5, 5)
        Me.txtArizaSec.Name = "txtArizaSec"
        EditorButtonImageOptions7.Image = CType(resources.GetObject("EditorButtonImageOptions7.Image"), System.Drawing.Image)
        Me.txtArizaSec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtArizaSec.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SERARIZAID", "ArızaID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SERARIZAKOD", "Arıza Kod"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SERARIZAACIK", "Açıklama")})
        Me.txtArizaSec.Properties.NullText = "Arıza Seçiniz ..."
        Me.txtArizaSec.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.AutoSearch
        Me.txtArizaSec.Size = New System.Drawing.Size(399, 22)
        Me.txtArizaSec.TabIndex = 0
        'XtraTabPage4
        Me.XtraTabPage4.Controls.Add(Me.GridControl2)
        Me.XtraTabPage4.ImageOptions.Image = CType(resources.GetObject("XtraTabPage4.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage4.Name = "XtraTabPage4"
        Me.XtraTabPage4.Size = New System.Drawing.Size(413, 486)
        Me.XtraTabPage4.Text = "Aktiviteler"
        'GridControl2
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.TileView1
        Me.GridControl2.MenuManager = Me.RibbonControl1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secEkip, Me.secArac, Me.secDurum, Me.RepositoryItemPictureEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(413, 486)
        Me.GridControl2.TabIndex = 1
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        'TileView1
        Me.TileView1.Appearance.ItemFocused.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.TileView1.Appearance.ItemFocused.ForeColor = System.Drawing.Color.White
        Me.TileView1.Appearance.ItemFocused.Options.UseBackColor = True
        Me.TileView1.Appearance.ItemFocused.Options.UseForeColor = True
        Me.TileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSERAKTID, Me.colSERAKTSERID, Me.colSERAKTTARIH, Me.colSERAKTDURUM, Me.colSERAKTEKIP, Me.colSERAKTARAC, Me.colSERAKTARACKM, Me.colSERAKTBASTAR, Me.colSERAKTBASSAAT, Me.colSERAKTSERSAAT, Me.colSERAKTACIKLAMA, Me.colSERAKTILKKULKOD, Me.colSERAKTILKTAR, Me.colSERAKTSONKULKOD, Me.colSERAKTSONTAR, TileViewColumn1})
        Me.TileView1.GridControl = Me.GridControl2
        Me.TileView1.Name = "TileView1"
        Me.TileView1.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(2)
        Me.TileView1.OptionsTiles.ItemSize = New System.Drawing.Size(330, 120)
        Me.TileView1.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.TileView1.OptionsTiles.RowCount = 0
        Me.TileView1.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TableColumnDefinition1.Length.Value = 104.0R
        TableColumnDefinition2.Length.Value = 190.0R
        Me.TileView1.TileColumns.Add(TableColumnDefinition1)
        Me.TileView1.TileColumns.Add(TableColumnDefinition2)
        TableRowDefinition1.Length.Value = 27.0R
        TableRowDefinition2.Length.Value = 33.0R
        TableRowDefinition3.Length.Value = 43.0R
        Me.TileView1.TileRows.Add(TableRowDefinition1)
        Me.TileView1.TileRows.Add(TableRowDefinition2)
        Me.TileView1.TileRows.Add(TableRowDefinition3)
        TableSpan1.RowSpan = 3
        Me.TileView1.TileSpans.Add(TableSpan1)
        TileViewItemElement1.Column = TileViewColumn1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.StretchVertical = True
        TileViewItemElement1.Text = "TileViewColumn1"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        TileViewItemElement2.Appearance.Normal.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Question
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement2.Column = colSERAKTEKIP
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement2.Text = "colSERAKTEKIP"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Left
        TileViewItemElement3.AnchorElementIndex = 4
        TileViewItemElement3.Appearance.Normal.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
        TileViewItemElement3.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "Tarih"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Bottom
        TileViewItemElement4.Column = colSERAKTDURUM
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.RowIndex = 2
        TileViewItemElement4.Text = "colSERAKTDURUM"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement5.Appearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = colSERAKTTARIH
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = "colSERAKTTARIH"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement6.Appearance.Normal.Font = New System.Drawing.Font("Calibri", 8.25!)
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = colSERAKTACIKLAMA
        TileViewItemElement6.ColumnIndex = 1
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement6.RowIndex = 2
        TileViewItemElement6.StretchHorizontal = True
        TileViewItemElement6.StretchVertical = True
        TileViewItemElement6.Text = "colSERAKTACIKLAMA"
        TileViewItemElement6.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        Me.TileView1.TileTemplate.Add(TileViewItemElement1)
        Me.TileView1.TileTemplate.Add(TileViewItemElement2)
        Me.TileView1.TileTemplate.Add(TileViewItemElement3)
        Me.TileView1.TileTemplate.Add(TileViewItemElement4)
        Me.TileView1.TileTemplate.Add(TileViewItemElement5)
        Me.TileView1.TileTemplate.Add(TileViewItemElement6)
        'colSERAKTID
        Me.colSERAKTID.FieldName = "SERAKTID"
        Me.colSERAKTID.Name = "colSERAKTID"
        Me.colSERAKTID.Visible = True
        Me.colSERAKTID.VisibleIndex = 0
        'colSERAKTSERID
        Me.colSERAKTSERID.FieldName = "SERAKTSERID"
        Me.colSERAKTSERID.Name = "colSERAKTSERID"
        Me.colSERAKTSERID.Visible = True
        Me.colSERAKTSERID.VisibleIndex = 1
        'colSERAKTARAC
        Me.colSERAKTARAC.ColumnEdit = Me.secArac
        Me.colSERAKTARAC.FieldName = "SERAKTARAC"
        Me.colSERAKTARAC.Name = "colSERAKTARAC"
        Me.colSERAKTARAC.Visible = True
        Me.colSERAKTARAC.VisibleIndex = 5
        'secArac
        Me.secArac.AutoHeight = False
        Me.secArac.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secArac.Name = "secArac"
        'colSERAKTARACKM
        Me.colSERAKTARACKM.FieldName = "SERAKTARACKM"
        Me.colSERAKTARACKM.Name = "colSERAKTARACKM"
        Me.colSERAKTARACKM.Visible = True
        Me.colSERAKTARACKM.VisibleIndex = 6
        'colSERAKTBASTAR
        Me.colSERAKTBASTAR.FieldName = "SERAKTBASTAR"
        Me.colSERAKTBASTAR.Name = "colSERAKTBASTAR"
        Me.colSERAKTBASTAR.Visible = True
        Me.colSERAKTBASTAR.VisibleIndex = 7
        'colSERAKTBASSAAT
        Me.colSERAKTBASSAAT.FieldName = "SERAKTBASSAAT"
        Me.colSERAKTBASSAAT.Name = "colSERAKTBASSAAT"
        Me.colSERAKTBASSAAT.Visible = True
        Me.colSERAKTBASSAAT.VisibleIndex = 8
        'colSERAKTSERSAAT
        Me.colSERAKTSERSAAT.FieldName = "SERAKTSERSAAT"
        Me.colSERAKTSERSAAT.Name = "colSERAKTSERSAAT"
        Me.colSERAKTSERSAAT.Visible = True
        Me.colSERAKTSERSAAT.VisibleIndex = 9
        'colSERAKTILKKULKOD
        Me.colSERAKTILKKULKOD.FieldName = "SERAKTILKKULKOD"
        Me.colSERAKTILKKULKOD.Name = "colSERAKTILKKULKOD"
        Me.colSERAKTILKKULKOD.Visible = True
        Me.colSERAKTILKKULKOD.VisibleIndex = 11
        'colSERAKTILKTAR
        Me.colSERAKTILKTAR.FieldName = "SERAKTILKTAR"
        Me.colSERAKTILKTAR.Name = "colSERAKTILKTAR"
        Me.colSERAKTILKTAR.Visible = True
        Me.colSERAKTILKTAR.VisibleIndex = 12
        'colSERAKTSONKULKOD
        Me.colSERAKTSONKULKOD.FieldName = "SERAKTSONKULKOD"
        Me.colSERAKTSONKULKOD.Name = "colSERAKTSONKULKOD"
        Me.colSERAKTSONKULKOD.Visible = True
        Me.colSERAKTSONKULKOD.VisibleIndex = 13
        'colSERAKTSONTAR
        Me.colSERAKTSONTAR.FieldName = "SERAKTSONTAR"
        Me.colSERAKTSONTAR.Name = "colSERAKTSONTAR"
        Me.colSERAKTSONTAR.Visible = True
        Me.colSERAKTSONTAR.VisibleIndex = 14
        'GroupControl3
        Me.GroupControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupControl3.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl3.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl3.Controls.Add(Me.chkGaranti)
        Me.GroupControl3.Controls.Add(Me.txtservisbastarih)
        Me.GroupControl3.Controls.Add(Me.txtarizatalep)
        Me.GroupControl3.Controls.Add(Me.txtkayitno)
        Me.GroupControl3.Controls.Add(Me.txtarizalabel)
        Me.GroupControl3.Controls.Add(Me.txtservistarihlabel)
        Me.GroupControl3.Controls.Add(Me.LabelControl21)
        Me.GroupControl3.Controls.Add(Me.LabelControl22)
        Me.GroupControl3.Controls.Add(Me.txtbitis)
        Me.GroupControl3.Controls.Add(Me.txtservisbittar)
        Me.GroupControl3.Controls.Add(Me.txtbaslangic)
        Me.GroupControl3.Controls.Add(Me.LabelControl13)
        Me.GroupControl3.Controls.Add(Me.btnStkInfo)
        Me.GroupControl3.Controls.Add(Me.LabelControl26)
        Me.GroupControl3.Controls.Add(Me.txtservisno)
        Me.GroupControl3.Controls.Add(Me.txtoncelikdurumu)
        Me.GroupControl3.Controls.Add(Me.LabelControl20)
        Me.GroupControl3.Controls.Add(Me.LabelControl42)
        Me.GroupControl3.Controls.Add(Me.chkServis)
        Me.GroupControl3.Controls.Add(Me.LabelControl19)
        Me.GroupControl3.Controls.Add(Me.txtstkcins)
        Me.GroupControl3.Controls.Add(Me.LabelControl14)
        Me.GroupControl3.Controls.Add(Me.LabelControl12)
        Me.GroupControl3.Controls.Add(Me.LabelControl11)
        Me.GroupControl3.Controls.Add(Me.txtstkkod)
        Me.GroupControl3.Controls.Add(Me.LabelControl6)
        Me.GroupControl3.Controls.Add(Me.txtkayittarih)
        Me.GroupControl3.Controls.Add(Me.txttemsilci)
        Me.GroupControl3.Controls.Add(Me.txtSeriNo)
        Me.GroupControl3.Location = New System.Drawing.Point(459, 7)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(537, 532)
        Me.GroupControl3.TabIndex = 0
        Me.GroupControl3.Text = "Talep Bilgileri"
        'chkGaranti
        Me.chkGaranti.EditValue = True
        Me.chkGaranti.Location = New System.Drawing.Point(406, 60)
        Me.chkGaranti.MenuManager = Me.RibbonControl1
        Me.chkGaranti.Name = "chkGaranti"
        Me.chkGaranti.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkGaranti.Properties.OffText = "Garanti Dışı"
        Me.chkGaranti.Properties.OnText = "Garanti İçi"
        Me.chkGaranti.Size = New System.Drawing.Size(116, 24)
        Me.chkGaranti.TabIndex = 3
        'txtservisbastarih
        Me.txtservisbastarih.EditValue = Nothing
        Me.txtservisbastarih.EnterMoveNextControl = True
        Me.txtservisbastarih.Location = New System.Drawing.Point(91, 165)
        Me.txtservisbastarih.MenuManager = Me.RibbonControl1
        Me.txtservisbastarih.Name = "txtservisbastarih"
        Me.txtservisbastarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtservisbastarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtservisbastarih.Size = New System.Drawing.Size(162, 22)
        Me.txtservisbastarih.TabIndex = 10
        'txtarizatalep
        Me.txtarizatalep.Location = New System.Drawing.Point(91, 219)
        Me.txtarizatalep.Name = "txtarizatalep"
        Me.txtarizatalep.Properties.MaxLength = 2000
        Me.txtarizatalep.Size = New System.Drawing.Size(431, 257)
        Me.txtarizatalep.TabIndex = 14
        'txtkayitno
        Me.txtkayitno.Location = New System.Drawing.Point(11, 246)
        Me.txtkayitno.Name = "txtkayitno"
        Me.txtkayitno.Size = New System.Drawing.Size(62, 22)
        Me.txtkayitno.TabIndex = 46
        Me.txtkayitno.Visible = False
        'txtarizalabel
        Me.txtarizalabel.Location = New System.Drawing.Point(11, 221)
        Me.txtarizalabel.Name = "txtarizalabel"
        Me.txtarizalabel.Size = New System.Drawing.Size(55, 13)
        Me.txtarizalabel.TabIndex = 73
        Me.txtarizalabel.Text = "Arıza Talebi"
        'txtservistarihlabel
        Me.txtservistarihlabel.Location = New System.Drawing.Point(11, 168)
        Me.txtservistarihlabel.Name = "txtservistarihlabel"
        Me.txtservistarihlabel.Size = New System.Drawing.Size(76, 13)
        Me.txtservistarihlabel.TabIndex = 74
        Me.txtservistarihlabel.Text = "Servis Baş. Tar."
        'LabelControl21
        Me.LabelControl21.Location = New System.Drawing.Point(293, 168)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl21.TabIndex = 75
        Me.LabelControl21.Text = "Tahmini Başlangıç"
        'LabelControl22
        Me.LabelControl22.Location = New System.Drawing.Point(293, 194)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(58, 13)
        Me.LabelControl22.TabIndex = 76
        Me.LabelControl22.Text = "Tahmini Bitiş"
        'txtbitis
        Me.txtbitis.EditValue = New Date(2023, 4, 11, 0, 0, 0, 0)
        Me.txtbitis.EnterMoveNextControl = True
        Me.txtbitis.Location = New System.Drawing.Point(382, 191)
        Me.txtbitis.Name = "txtbitis"
        Me.txtbitis.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbitis.Properties.DisplayFormat.FormatString = "t"
        Me.txtbitis.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtbitis.Properties.EditFormat.FormatString = "t"
        Me.txtbitis.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtbitis.Properties.MaskSettings.Set("mask", "t")
        Me.txtbitis.Properties.UseMaskAsDisplayFormat = True
        Me.txtbitis.Size = New System.Drawing.Size(140, 22)
        Me.txtbitis.TabIndex = 13
        'txtservisbittar
        Me.txtservisbittar.EditValue = Nothing
        Me.txtservisbittar.EnterMoveNextControl = True
        Me.txtservisbittar.Location = New System.Drawing.Point(91, 191)
        Me.txtservisbittar.MenuManager = Me.RibbonControl1
        Me.txtservisbittar.Name = "txtservisbittar"
        Me.txtservisbittar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtservisbittar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtservisbittar.Size = New System.Drawing.Size(162, 22)
        Me.txtservisbittar.TabIndex = 12
        'txtbaslangic
        Me.txtbaslangic.EditValue = New Date(2023, 4, 11, 0, 0, 0, 0)
        Me.txtbaslangic.EnterMoveNextControl = True
        Me.txtbaslangic.Location = New System.Drawing.Point(382, 165)
        Me.txtbaslangic.Name = "txtbaslangic"
        Me.txtbaslangic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbaslangic.Properties.DisplayFormat.FormatString = "t"
        Me.txtbaslangic.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtbaslangic.Properties.EditFormat.FormatString = "t"
        Me.txtbaslangic.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtbaslangic.Properties.MaskSettings.Set("mask", "t")
        Me.txtbaslangic.Properties.UseMaskAsDisplayFormat = True
        Me.txtbaslangic.Size = New System.Drawing.Size(140, 22)
        Me.txtbaslangic.TabIndex = 11
        'LabelControl13
        Me.LabelControl13.Location = New System.Drawing.Point(11, 194)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl13.TabIndex = 77
        Me.LabelControl13.Text = "Servis Bit. Tar."
        'btnStkInfo
        Me.btnStkInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStkInfo.ImageOptions.Image = CType(resources.GetObject("btnStkInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnStkInfo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnStkInfo.Location = New System.Drawing.Point(259, 87)
        Me.btnStkInfo.Name = "btnStkInfo"
        Me.btnStkInfo.Size = New System.Drawing.Size(23, 23)
        ToolTipItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem1.Text = "Müşteri Bilgilerini <color>Görüntülemek </color>İçin Lütfen <b><u></u>Tıklayınız " & _
    "...</b>"
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        Me.btnStkInfo.SuperTip = SuperToolTip1
        Me.btnStkInfo.TabIndex = 5
        Me.btnStkInfo.Visible = False
        'LabelControl26
        Me.LabelControl26.Location = New System.Drawing.Point(293, 91)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl26.TabIndex = 67
        Me.LabelControl26.Text = "Ürün Seri No"
        'txtservisno
        Me.txtservisno.EnterMoveNextControl = True
        Me.txtservisno.Location = New System.Drawing.Point(91, 63)
        Me.txtservisno.Name = "txtservisno"
        Me.txtservisno.Properties.ReadOnly = True
        Me.txtservisno.Size = New System.Drawing.Size(162, 22)
        Me.txtservisno.TabIndex = 2
        'txtoncelikdurumu
        Me.txtoncelikdurumu.EnterMoveNextControl = True
        Me.txtoncelikdurumu.Location = New System.Drawing.Point(382, 140)
        Me.txtoncelikdurumu.Name = "txtoncelikdurumu"
        Me.txtoncelikdurumu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtoncelikdurumu.Properties.Items.AddRange(New Object() {"aaa"})
        Me.txtoncelikdurumu.Size = New System.Drawing.Size(140, 22)
        Me.txtoncelikdurumu.TabIndex = 9
        'LabelControl20
        Me.LabelControl20.Location = New System.Drawing.Point(293, 143)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(74, 13)
        Me.LabelControl20.TabIndex = 61
        Me.LabelControl20.Text = "Öncelik Durumu"
        'LabelControl42
        Me.LabelControl42.Location = New System.Drawing.Point(11, 117)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl42.TabIndex = 57
        Me.LabelControl42.Text = "Ürün Cinsi"
        'chkServis
        Me.chkServis.EditValue = True
        Me.chkServis.Location = New System.Drawing.Point(433, 36)
        Me.chkServis.MenuManager = Me.RibbonControl1
        Me.chkServis.Name = "chkServis"
        Me.chkServis.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkServis.Properties.OffText = "Talep"
        Me.chkServis.Properties.OnText = "Servis"
        Me.chkServis.Size = New System.Drawing.Size(89, 24)
        Me.chkServis.TabIndex = 1
        'LabelControl19
        Me.LabelControl19.Location = New System.Drawing.Point(16, 161)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(0, 13)
        Me.LabelControl19.TabIndex = 49
        'txtstkcins
        Me.txtstkcins.Location = New System.Drawing.Point(91, 114)
        Me.txtstkcins.Name = "txtstkcins"
        Me.txtstkcins.Properties.ReadOnly = True
        Me.txtstkcins.Size = New System.Drawing.Size(431, 22)
        Me.txtstkcins.TabIndex = 7
        'LabelControl14
        Me.LabelControl14.Location = New System.Drawing.Point(11, 91)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl14.TabIndex = 38
        Me.LabelControl14.Text = "Ürün Kodu"
        'LabelControl12
        Me.LabelControl12.Location = New System.Drawing.Point(11, 143)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(36, 13)
        Me.LabelControl12.TabIndex = 20
        Me.LabelControl12.Text = "Temsilci"
        'LabelControl11
        Me.LabelControl11.Location = New System.Drawing.Point(11, 66)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl11.TabIndex = 18
        Me.LabelControl11.Text = "Servis No"
        'txtstkkod
        Me.txtstkkod.EnterMoveNextControl = True
        Me.txtstkkod.Location = New System.Drawing.Point(91, 88)
        Me.txtstkkod.Name = "txtstkkod"
        Me.txtstkkod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtstkkod.Size = New System.Drawing.Size(162, 22)
        Me.txtstkkod.TabIndex = 4
        'LabelControl6
        Me.LabelControl6.Location = New System.Drawing.Point(11, 40)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(51, 13)
        Me.LabelControl6.TabIndex = 16
        Me.LabelControl6.Text = "Kayıt Tarih"
        'txtkayittarih
        Me.txtkayittarih.EditValue = Nothing
        Me.txtkayittarih.EnterMoveNextControl = True
        Me.txtkayittarih.Location = New System.Drawing.Point(91, 37)
        Me.txtkayittarih.MenuManager = Me.RibbonControl1
        Me.txtkayittarih.Name = "txtkayittarih"
        Me.txtkayittarih.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtkayittarih.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtkayittarih.Size = New System.Drawing.Size(162, 22)
        Me.txtkayittarih.TabIndex = 0
        'txttemsilci
        Me.txttemsilci.Location = New System.Drawing.Point(91, 140)
        Me.txttemsilci.MenuManager = Me.RibbonControl1
        Me.txttemsilci.Name = "txttemsilci"
        Me.txttemsilci.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txttemsilci.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULKOD", "Kullanıcı Kodu", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.[Default]), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("KULADI", "Lütfen Seçim Yapınız ...")})
        Me.txttemsilci.Properties.DisplayFormat.FormatString = "d"
        Me.txttemsilci.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txttemsilci.Properties.EditFormat.FormatString = "d"
        Me.txttemsilci.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txttemsilci.Properties.NullText = "Temsilci Seçiniz ..."
        Me.txttemsilci.Size = New System.Drawing.Size(162, 22)
        Me.txttemsilci.TabIndex = 8
        'txtSeriNo
        Me.txtSeriNo.EnterMoveNextControl = True
        Me.txtSeriNo.Location = New System.Drawing.Point(382, 88)
        Me.txtSeriNo.Margin = New System.Windows.Forms.Padding(2)
        Me.txtSeriNo.MenuManager = Me.RibbonControl1
        Me.txtSeriNo.Name = "txtSeriNo"
        Me.txtSeriNo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions9, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject33, SerializableAppearanceObject34, SerializableAppearanceObject35, SerializableAppearanceObject36, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtSeriNo.Size = New System.Drawing.Size(140, 22)
        Me.txtSeriNo.TabIndex = 6
        'GroupControl2
        Me.GroupControl2.CaptionImageOptions.Image = CType(resources.GetObject("GroupControl2.CaptionImageOptions.Image"), System.Drawing.Image)
        Me.GroupControl2.Controls.Add(Me.btnCarInfo)
        Me.GroupControl2.Controls.Add(Me.txteposta)
        Me.GroupControl2.Controls.Add(Me.LabelControl27)
        Me.GroupControl2.Controls.Add(Me.txtbildirentel)
        Me.GroupControl2.Controls.Add(Me.LabelControl23)
        Me.GroupControl2.Controls.Add(Me.txtaciklama)
        Me.GroupControl2.Controls.Add(Me.LabelControl15)
        Me.GroupControl2.Controls.Add(Me.LabelControl10)
        Me.GroupControl2.Controls.Add(Me.LabelControl33)
        Me.GroupControl2.Controls.Add(Me.LabelControl5)
        Me.GroupControl2.Controls.Add(Me.LabelControl4)
        Me.GroupControl2.Controls.Add(Me.LabelControl3)
        Me.GroupControl2.Controls.Add(Me.LabelControl24)
        Me.GroupControl2.Controls.Add(Me.LabelControl2)
        Me.GroupControl2.Controls.Add(Me.txtCarKod)
        Me.GroupControl2.Controls.Add(Me.txtadres)
        Me.GroupControl2.Controls.Add(Me.txtyetkili)
        Me.GroupControl2.Controls.Add(Me.txtCarUnvan)
        Me.GroupControl2.Controls.Add(Me.txtil)
        Me.GroupControl2.Controls.Add(Me.txtilce)
        Me.GroupControl2.Controls.Add(Me.txtulke)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupControl2.Location = New System.Drawing.Point(7, 7)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(446, 533)
        Me.GroupControl2.TabIndex = 0
        Me.GroupControl2.Text = "Müşteri Bilgileri"
        'btnCarInfo
        Me.btnCarInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCarInfo.ImageOptions.Image = CType(resources.GetObject("btnCarInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCarInfo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnCarInfo.Location = New System.Drawing.Point(291, 38)
        Me.btnCarInfo.Name = "btnCarInfo"
        Me.btnCarInfo.Size = New System.Drawing.Size(23, 23)
        ToolTipItem2.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem2.ImageOptions.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem2.Text = "Müşteri Bilgilerini <color>Görüntülemek </color>İçin Lütfen <b><u></u>Tıklayınız " & _
    "...</b>"
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        Me.btnCarInfo.SuperTip = SuperToolTip2
        Me.btnCarInfo.TabIndex = 1
        Me.btnCarInfo.Visible = False
        'txteposta
        Me.txteposta.EnterMoveNextControl = True
        Me.txteposta.Location = New System.Drawing.Point(105, 139)
        Me.txteposta.Margin = New System.Windows.Forms.Padding(2)
        Me.txteposta.Name = "txteposta"
        Me.txteposta.Properties.MaxLength = 100
        Me.txteposta.Size = New System.Drawing.Size(323, 22)
        Me.txteposta.TabIndex = 5
        'LabelControl27
        Me.LabelControl27.Location = New System.Drawing.Point(14, 141)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(67, 13)
        Me.LabelControl27.TabIndex = 49
        Me.LabelControl27.Text = "Yetkili E-Posta"
        'txtbildirentel
        Me.txtbildirentel.EditValue = ""
        Me.txtbildirentel.EnterMoveNextControl = True
        Me.txtbildirentel.Location = New System.Drawing.Point(105, 115)
        Me.txtbildirentel.Margin = New System.Windows.Forms.Padding(2)
        Me.txtbildirentel.Name = "txtbildirentel"
        Me.txtbildirentel.Properties.MaxLength = 100
        Me.txtbildirentel.Size = New System.Drawing.Size(323, 22)
        Me.txtbildirentel.TabIndex = 4
        'LabelControl23
        Me.LabelControl23.Location = New System.Drawing.Point(14, 351)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl23.TabIndex = 47
        Me.LabelControl23.Text = "Açıklama"
        'txtaciklama
        Me.txtaciklama.Location = New System.Drawing.Point(105, 349)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Properties.MaxLength = 500
        Me.txtaciklama.Size = New System.Drawing.Size(323, 124)
        Me.txtaciklama.TabIndex = 10
        'LabelControl15
        Me.LabelControl15.Location = New System.Drawing.Point(14, 222)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(17, 13)
        Me.LabelControl15.TabIndex = 45
        Me.LabelControl15.Text = "İlçe"
        'LabelControl10
        Me.LabelControl10.Location = New System.Drawing.Point(14, 196)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(6, 13)
        Me.LabelControl10.TabIndex = 43
        Me.LabelControl10.Text = "İl"
        'LabelControl33
        Me.LabelControl33.Location = New System.Drawing.Point(14, 170)
        Me.LabelControl33.Name = "LabelControl33"
        Me.LabelControl33.Size = New System.Drawing.Size(20, 13)
        Me.LabelControl33.TabIndex = 41
        Me.LabelControl33.Text = "Ülke"
        'LabelControl5
        Me.LabelControl5.Location = New System.Drawing.Point(14, 117)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl5.TabIndex = 34
        Me.LabelControl5.Text = "Yetkili Tel No"
        'LabelControl4
        Me.LabelControl4.Location = New System.Drawing.Point(14, 93)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl4.TabIndex = 32
        Me.LabelControl4.Text = "Yetkili"
        'LabelControl3
        Me.LabelControl3.Location = New System.Drawing.Point(14, 247)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl3.TabIndex = 30
        Me.LabelControl3.Text = "Adres"
        'LabelControl24
        Me.LabelControl24.Location = New System.Drawing.Point(14, 42)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl24.TabIndex = 17
        Me.LabelControl24.Text = "Müşteri Kodu"
        'LabelControl2
        Me.LabelControl2.Location = New System.Drawing.Point(14, 68)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(71, 13)
        Me.LabelControl2.TabIndex = 17
        Me.LabelControl2.Text = "Müşteri Unvanı"
        'txtCarKod
        Me.txtCarKod.EnterMoveNextControl = True
        Me.txtCarKod.Location = New System.Drawing.Point(105, 39)
        Me.txtCarKod.Name = "txtCarKod"
        Me.txtCarKod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions10, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject37, SerializableAppearanceObject38, SerializableAppearanceObject39, SerializableAppearanceObject40, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtCarKod.Size = New System.Drawing.Size(180, 22)
        Me.txtCarKod.TabIndex = 0
        'txtadres
        Me.txtadres.Location = New System.Drawing.Point(105, 245)
        Me.txtadres.Name = "txtadres"
        Me.txtadres.Properties.MaxLength = 500
        Me.txtadres.Size = New System.Drawing.Size(323, 98)
        Me.txtadres.TabIndex = 9
        'txtyetkili
        Me.txtyetkili.EditValue = ""
        Me.txtyetkili.EnterMoveNextControl = True
        Me.txtyetkili.Location = New System.Drawing.Point(105, 90)
        Me.txtyetkili.Name = "txtyetkili"
        Me.txtyetkili.Size = New System.Drawing.Size(323, 22)
        Me.txtyetkili.TabIndex = 3
        'txtCarUnvan
        Me.txtCarUnvan.EnterMoveNextControl = True
        Me.txtCarUnvan.Location = New System.Drawing.Point(105, 65)
        Me.txtCarUnvan.Name = "txtCarUnvan"
        Me.txtCarUnvan.Size = New System.Drawing.Size(323, 22)
        Me.txtCarUnvan.TabIndex = 2
        'txtil
        Me.txtil.EditValue = ""
        Me.txtil.EnterMoveNextControl = True
        Me.txtil.Location = New System.Drawing.Point(105, 193)
        Me.txtil.Name = "txtil"
        Me.txtil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions11, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject41, SerializableAppearanceObject42, SerializableAppearanceObject43, SerializableAppearanceObject44, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtil.Size = New System.Drawing.Size(180, 22)
        Me.txtil.TabIndex = 7
        Me.txtil.ToolTip = "b"
        'txtilce
        Me.txtilce.EditValue = ""
        Me.txtilce.EnterMoveNextControl = True
        Me.txtilce.Location = New System.Drawing.Point(105, 219)
        Me.txtilce.Name = "txtilce"
        Me.txtilce.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions12, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject45, SerializableAppearanceObject46, SerializableAppearanceObject47, SerializableAppearanceObject48, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtilce.Size = New System.Drawing.Size(180, 22)
        Me.txtilce.TabIndex = 8
        'txtulke
        Me.txtulke.EditValue = ""
        Me.txtulke.EnterMoveNextControl = True
        Me.txtulke.Location = New System.Drawing.Point(105, 167)
        Me.txtulke.Name = "txtulke"
        Me.txtulke.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", -1, True, True, False, EditorButtonImageOptions13, New DevExpress.Utils.KeyShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), System.Windows.Forms.Keys)), SerializableAppearanceObject49, SerializableAppearanceObject50, SerializableAppearanceObject51, SerializableAppearanceObject52, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtulke.Size = New System.Drawing.Size(180, 22)
        Me.txtulke.TabIndex = 6
        'XtraTabControl1
        Me.XtraTabControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraTabControl1.Appearance.Options.UseBackColor = True
        Me.XtraTabControl1.AppearancePage.Header.BackColor = System.Drawing.Color.Transparent
        Me.XtraTabControl1.AppearancePage.Header.Options.UseBackColor = True
        Me.XtraTabControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 73)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage2
        Me.XtraTabControl1.Size = New System.Drawing.Size(1427, 573)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2, Me.XtraTabPage3})
        'DockManager1
        Me.DockManager1.Form = Me
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        'FrmService
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1427, 646)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = CType(resources.GetObject("FrmService.IconOptions.Image"), System.Drawing.Image)
        Me.MaximizeBox = False
        Me.Name = "FrmService"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Servis Talep Girişi"
        CType(RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(secEkip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(secDurum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage3.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(XtraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl2.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(GroupControl25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl25.ResumeLayout(False)
        Me.GroupControl25.PerformLayout()
        CType(txtozkod5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtozkod2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtozkod3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtozkod1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtozkod4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl8.ResumeLayout(False)
        Me.GroupControl8.PerformLayout()
        CType(Me.txtKategoriKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl5.ResumeLayout(False)
        CType(GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(secSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(secBtnSil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtArizaSec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage4.ResumeLayout(False)
        CType(GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(secArac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.GroupControl3.PerformLayout()
        CType(chkGaranti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtservisbastarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtservisbastarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtarizatalep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtkayitno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtbitis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtservisbittar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtservisbittar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtbaslangic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtservisno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtoncelikdurumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkServis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtstkcins.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtstkkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtkayittarih.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtkayittarih.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txttemsilci.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtSeriNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.GroupControl2.PerformLayout()
        CType(txteposta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtbildirentel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCarKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtadres.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtyetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtCarUnvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtilce.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtulke.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        CType(BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
