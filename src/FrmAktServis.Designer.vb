Partial Class FrmAktServis
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(FrmAktServis))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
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
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions7 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions8 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject29 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject30 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject31 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject32 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.TileViewColumn1 = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.colSERAKTEKIP = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.secEkip = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSERAKTDURUM = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.secDurum = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colSERAKTTARIH = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTACIKLAMA = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTARAC = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.secArac = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtarac = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtekip = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtbassaat = New DevExpress.XtraEditors.TimeEdit()
        Me.txtcikiskm = New DevExpress.XtraEditors.TextEdit()
        Me.lblAracKm = New DevExpress.XtraEditors.LabelControl()
        Me.lblbasSaat = New DevExpress.XtraEditors.LabelControl()
        Me.lblBasTar = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_KaydetYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYazdir = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDepoFis = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSiparis = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOlustur = New DevExpress.XtraBars.BarSubItem()
        Me.btnTeklif = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.txtdurum = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtServisSaati = New DevExpress.XtraEditors.TextEdit()
        Me.txtcarunvan = New DevExpress.XtraEditors.TextEdit()
        Me.txtyetkili = New DevExpress.XtraEditors.TextEdit()
        Me.txtservisno = New DevExpress.XtraEditors.TextEdit()
        Me.txtstok = New DevExpress.XtraEditors.TextEdit()
        Me.txtseri = New DevExpress.XtraEditors.TextEdit()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnSatirEkle = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSatirSil = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtomatikGenislik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYukari = New DevExpress.XtraBars.BarButtonItem()
        Me.btnAsagi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisardanAl = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYapistir = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSutunSecimi = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDetay = New DevExpress.XtraBars.BarButtonItem()
        Me.StandaloneBarDockControl2 = New DevExpress.XtraBars.StandaloneBarDockControl()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.panelContainer3 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.panelContainer2 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel4 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel4_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl3 = New DevExpress.XtraGrid.GridControl()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DockPanel3 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel3_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.chkGaranti = New DevExpress.XtraEditors.ToggleSwitch()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.txtcarkod = New DevExpress.XtraEditors.TextEdit()
        Me.btnSerInfo = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.TileView1 = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colSERAKTID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTSERID = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTARACKM = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTBASTAR = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTBASSAAT = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTSERSAAT = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTILKKULKOD = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTILKTAR = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTSONKULKOD = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colSERAKTSONTAR = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.txtGonderiTipi = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtaciklama = New DevExpress.XtraEditors.MemoEdit()
        Me.txtbastar = New DevExpress.XtraEditors.DateEdit()
        Me.txtSerID = New DevExpress.XtraEditors.TextEdit()
        Me.txtRefNo = New DevExpress.XtraEditors.TextEdit()
        Me.lblaciklama = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secStkKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secBirim = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecDovKod = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.secKodTipi = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.s = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.btnTasi = New DevExpress.XtraEditors.SimpleButton()
        Me.txtAktId = New DevExpress.XtraEditors.TextEdit()
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMakinaSaati = New DevExpress.XtraEditors.TextEdit()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.UserDocument1 = New ObredexComponents.userDocument()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secEkip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secDurum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secArac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtarac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtekip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbassaat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcikiskm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtdurum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServisSaati.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtyetkili.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtservisno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtstok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtseri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer3.SuspendLayout()
        Me.panelContainer2.SuspendLayout()
        Me.DockPanel4.SuspendLayout()
        Me.DockPanel4_Container.SuspendLayout()
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel3.SuspendLayout()
        Me.DockPanel3_Container.SuspendLayout()
        CType(Me.chkGaranti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockPanel1.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGonderiTipi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbastar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtbastar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSerID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecDovKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.secKodTipi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAktId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.txtMakinaSaati.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TileViewColumn1
        '
        Me.TileViewColumn1.Caption = "TileViewColumn1"
        Me.TileViewColumn1.ColumnEdit = Me.RepositoryItemPictureEdit1
        Me.TileViewColumn1.FieldName = "RESIM"
        Me.TileViewColumn1.Name = "TileViewColumn1"
        Me.TileViewColumn1.Visible = True
        Me.TileViewColumn1.VisibleIndex = 15
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'colSERAKTEKIP
        '
        Me.colSERAKTEKIP.ColumnEdit = Me.secEkip
        Me.colSERAKTEKIP.FieldName = "SERAKTEKIP"
        Me.colSERAKTEKIP.Name = "colSERAKTEKIP"
        Me.colSERAKTEKIP.Visible = True
        Me.colSERAKTEKIP.VisibleIndex = 4
        '
        'secEkip
        '
        Me.secEkip.AutoHeight = False
        Me.secEkip.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secEkip.Name = "secEkip"
        '
        'colSERAKTDURUM
        '
        Me.colSERAKTDURUM.ColumnEdit = Me.secDurum
        Me.colSERAKTDURUM.FieldName = "SERAKTDURUM"
        Me.colSERAKTDURUM.Name = "colSERAKTDURUM"
        Me.colSERAKTDURUM.Visible = True
        Me.colSERAKTDURUM.VisibleIndex = 3
        '
        'secDurum
        '
        Me.secDurum.AutoHeight = False
        Me.secDurum.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secDurum.Name = "secDurum"
        '
        'colSERAKTTARIH
        '
        Me.colSERAKTTARIH.FieldName = "SERAKTTARIH"
        Me.colSERAKTTARIH.Name = "colSERAKTTARIH"
        Me.colSERAKTTARIH.Visible = True
        Me.colSERAKTTARIH.VisibleIndex = 2
        '
        'colSERAKTACIKLAMA
        '
        Me.colSERAKTACIKLAMA.FieldName = "SERAKTACIKLAMA"
        Me.colSERAKTACIKLAMA.Name = "colSERAKTACIKLAMA"
        Me.colSERAKTACIKLAMA.Visible = True
        Me.colSERAKTACIKLAMA.VisibleIndex = 10
        '
        'colSERAKTARAC
        '
        Me.colSERAKTARAC.ColumnEdit = Me.secArac
        Me.colSERAKTARAC.FieldName = "SERAKTARAC"
        Me.colSERAKTARAC.Name = "colSERAKTARAC"
        Me.colSERAKTARAC.Visible = True
        Me.colSERAKTARAC.VisibleIndex = 5
        '
        'secArac
        '
        Me.secArac.AutoHeight = False
        Me.secArac.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secArac.Name = "secArac"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(15, 26)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(63, 13)
        Me.LabelControl9.TabIndex = 85
        Me.LabelControl9.Text = "Durum Seçimi"
        '
        'txtarac
        '
        Me.txtarac.EnterMoveNextControl = True
        Me.txtarac.Location = New System.Drawing.Point(125, 104)
        Me.txtarac.Name = "txtarac"
        Me.txtarac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtarac.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SERARACPLAKA", "Plaka")})
        Me.txtarac.Properties.NullText = "Lütfen Araç Seçiniz ..."
        Me.txtarac.Size = New System.Drawing.Size(182, 22)
        Me.txtarac.TabIndex = 3
        '
        'txtekip
        '
        Me.txtekip.EnterMoveNextControl = True
        Me.txtekip.Location = New System.Drawing.Point(125, 52)
        Me.txtekip.Name = "txtekip"
        Me.txtekip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtekip.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("EKIPID", "Ekip Kodu"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("EKIPACIK", "Ekip Açıklama")})
        Me.txtekip.Properties.NullText = "Lütfen Ekip Seçiniz ..."
        Me.txtekip.Size = New System.Drawing.Size(182, 22)
        Me.txtekip.TabIndex = 1
        '
        'txtbassaat
        '
        Me.txtbassaat.EditValue = New Date(2023, 4, 11, 0, 0, 0, 0)
        Me.txtbassaat.EnterMoveNextControl = True
        Me.txtbassaat.Location = New System.Drawing.Point(125, 160)
        Me.txtbassaat.Name = "txtbassaat"
        Me.txtbassaat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbassaat.Properties.DisplayFormat.FormatString = "t"
        Me.txtbassaat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtbassaat.Properties.EditFormat.FormatString = "t"
        Me.txtbassaat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtbassaat.Properties.MaskSettings.Set("mask", "t")
        Me.txtbassaat.Properties.UseMaskAsDisplayFormat = True
        Me.txtbassaat.Size = New System.Drawing.Size(182, 22)
        Me.txtbassaat.TabIndex = 5
        '
        'txtcikiskm
        '
        Me.txtcikiskm.EnterMoveNextControl = True
        Me.txtcikiskm.Location = New System.Drawing.Point(125, 216)
        Me.txtcikiskm.Name = "txtcikiskm"
        Me.txtcikiskm.Properties.Appearance.Options.UseTextOptions = True
        Me.txtcikiskm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtcikiskm.Properties.DisplayFormat.FormatString = "N0"
        Me.txtcikiskm.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtcikiskm.Properties.EditFormat.FormatString = "n0"
        Me.txtcikiskm.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtcikiskm.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtcikiskm.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtcikiskm.Properties.MaskSettings.Set("mask", "d")
        Me.txtcikiskm.Properties.MaxLength = 9
        Me.txtcikiskm.Properties.NullText = "0"
        Me.txtcikiskm.Properties.UseMaskAsDisplayFormat = True
        Me.txtcikiskm.Size = New System.Drawing.Size(182, 22)
        Me.txtcikiskm.TabIndex = 7
        '
        'lblAracKm
        '
        Me.lblAracKm.Location = New System.Drawing.Point(15, 219)
        Me.lblAracKm.Name = "lblAracKm"
        Me.lblAracKm.Size = New System.Drawing.Size(62, 13)
        Me.lblAracKm.TabIndex = 95
        Me.lblAracKm.Text = "Araç Giriş KM"
        '
        'lblbasSaat
        '
        Me.lblbasSaat.Location = New System.Drawing.Point(15, 163)
        Me.lblbasSaat.Name = "lblbasSaat"
        Me.lblbasSaat.Size = New System.Drawing.Size(66, 13)
        Me.lblbasSaat.TabIndex = 94
        Me.lblbasSaat.Text = "Başlama Saati"
        '
        'lblBasTar
        '
        Me.lblBasTar.Location = New System.Drawing.Point(15, 134)
        Me.lblBasTar.Name = "lblBasTar"
        Me.lblBasTar.Size = New System.Drawing.Size(68, 13)
        Me.lblBasTar.TabIndex = 93
        Me.lblBasTar.Text = "Başlama Tarihi"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(15, 107)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(54, 13)
        Me.LabelControl2.TabIndex = 92
        Me.LabelControl2.Text = "Araç Seçimi"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(15, 53)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl13.TabIndex = 91
        Me.LabelControl13.Text = "Çözüm Seçimi"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Blue
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btn_KaydetYeni, Me.BarButtonItem3, Me.BarButtonItem4, Me.btnSil, Me.btnYazdir, Me.BarButtonItem8, Me.btnDepoFis, Me.btnSiparis, Me.btnOlustur, Me.btnTeklif})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 13
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2019
        Me.RibbonControl1.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonControl1.ShowPageHeadersMode = DevExpress.XtraBars.Ribbon.ShowPageHeadersMode.Show
        Me.RibbonControl1.Size = New System.Drawing.Size(1326, 99)
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Kaydet"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F2)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'btn_KaydetYeni
        '
        Me.btn_KaydetYeni.Caption = "Kaydet && Yeni"
        Me.btn_KaydetYeni.Id = 2
        Me.btn_KaydetYeni.ImageOptions.Image = CType(resources.GetObject("btn_KaydetYeni.ImageOptions.Image"), System.Drawing.Image)
        Me.btn_KaydetYeni.ImageOptions.LargeImage = CType(resources.GetObject("btn_KaydetYeni.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btn_KaydetYeni.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys))
        Me.btn_KaydetYeni.Name = "btn_KaydetYeni"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Yeni"
        Me.BarButtonItem3.Id = 3
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Kapat"
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'btnSil
        '
        Me.btnSil.Caption = "Sil"
        Me.btnSil.Id = 5
        Me.btnSil.ImageOptions.Image = CType(resources.GetObject("btnSil.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSil.ImageOptions.LargeImage = CType(resources.GetObject("btnSil.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnSil.Name = "btnSil"
        '
        'btnYazdir
        '
        Me.btnYazdir.Caption = "Yazdır"
        Me.btnYazdir.Id = 6
        Me.btnYazdir.ImageOptions.Image = My.Resources.Resources.print_16x163
        Me.btnYazdir.ImageOptions.LargeImage = My.Resources.Resources.print_32x323
        Me.btnYazdir.Name = "btnYazdir"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Doküman Yükle"
        Me.BarButtonItem8.Id = 7
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        Me.BarButtonItem8.VisibleInSearchMenu = False
        '
        'btnDepoFis
        '
        Me.btnDepoFis.Caption = "Depo Fişi Oluştur"
        Me.btnDepoFis.Enabled = False
        Me.btnDepoFis.Id = 8
        Me.btnDepoFis.ImageOptions.Image = My.Resources.Resources.depotalep
        Me.btnDepoFis.Name = "btnDepoFis"
        '
        'btnSiparis
        '
        Me.btnSiparis.Caption = "Sipariş Proforma Oluştur"
        Me.btnSiparis.Id = 9
        Me.btnSiparis.ImageOptions.Image = My.Resources.Resources.productorderdetail_16x16
        Me.btnSiparis.Name = "btnSiparis"
        '
        'btnOlustur
        '
        Me.btnOlustur.Caption = "Oluştur"
        Me.btnOlustur.Id = 10
        Me.btnOlustur.ImageOptions.Image = My.Resources.Resources.insert_16x16
        Me.btnOlustur.ImageOptions.LargeImage = My.Resources.Resources.insert_32x32
        Me.btnOlustur.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSiparis), New DevExpress.XtraBars.LinkPersistInfo(Me.btnTeklif), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDepoFis)})
        Me.btnOlustur.Name = "btnOlustur"
        '
        'btnTeklif
        '
        Me.btnTeklif.Caption = "Teklif Proforma Oluştur"
        Me.btnTeklif.Id = 12
        Me.btnTeklif.ImageOptions.Image = My.Resources.Resources.salesinvoice_16x16
        Me.btnTeklif.Name = "btnTeklif"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "RibbonPage1"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btn_KaydetYeni)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem3, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnSil, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem8, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnOlustur, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnYazdir, True)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem4, True)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "RibbonPageGroup1"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "RibbonPageGroup2"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'txtdurum
        '
        Me.txtdurum.EditValue = ""
        Me.txtdurum.EnterMoveNextControl = True
        Me.txtdurum.Location = New System.Drawing.Point(125, 25)
        Me.txtdurum.Name = "txtdurum"
        Me.txtdurum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtdurum.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID", "Name1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NAME", "Lütfen Seçim Yapınız ...")})
        Me.txtdurum.Properties.DisplayFormat.FormatString = "d"
        Me.txtdurum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtdurum.Properties.EditFormat.FormatString = "d"
        Me.txtdurum.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtdurum.Properties.NullText = "Durum Seçiniz ..."
        Me.txtdurum.Size = New System.Drawing.Size(182, 22)
        Me.txtdurum.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(15, 190)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl1.TabIndex = 95
        Me.LabelControl1.Text = "Servis Saati"
        '
        'txtServisSaati
        '
        Me.txtServisSaati.EnterMoveNextControl = True
        Me.txtServisSaati.Location = New System.Drawing.Point(125, 188)
        Me.txtServisSaati.Name = "txtServisSaati"
        Me.txtServisSaati.Properties.Appearance.Options.UseTextOptions = True
        Me.txtServisSaati.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtServisSaati.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.SimpleMaskManager))
        Me.txtServisSaati.Properties.MaskSettings.Set("mask", "##:##")
        Me.txtServisSaati.Properties.MaxLength = 9
        Me.txtServisSaati.Properties.NullText = "00:00"
        Me.txtServisSaati.Properties.UseMaskAsDisplayFormat = True
        Me.txtServisSaati.Size = New System.Drawing.Size(182, 22)
        Me.txtServisSaati.TabIndex = 6
        '
        'txtcarunvan
        '
        Me.txtcarunvan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcarunvan.Enabled = False
        Me.txtcarunvan.Location = New System.Drawing.Point(88, 59)
        Me.txtcarunvan.Name = "txtcarunvan"
        Me.txtcarunvan.Size = New System.Drawing.Size(259, 22)
        Me.txtcarunvan.TabIndex = 102
        '
        'txtyetkili
        '
        Me.txtyetkili.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtyetkili.Enabled = False
        Me.txtyetkili.Location = New System.Drawing.Point(88, 83)
        Me.txtyetkili.Name = "txtyetkili"
        Me.txtyetkili.Size = New System.Drawing.Size(259, 22)
        Me.txtyetkili.TabIndex = 103
        '
        'txtservisno
        '
        Me.txtservisno.Enabled = False
        Me.txtservisno.Location = New System.Drawing.Point(88, 9)
        Me.txtservisno.Name = "txtservisno"
        Me.txtservisno.Size = New System.Drawing.Size(100, 22)
        Me.txtservisno.TabIndex = 104
        '
        'txtstok
        '
        Me.txtstok.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtstok.Enabled = False
        Me.txtstok.Location = New System.Drawing.Point(88, 107)
        Me.txtstok.Name = "txtstok"
        Me.txtstok.Size = New System.Drawing.Size(259, 22)
        Me.txtstok.TabIndex = 105
        '
        'txtseri
        '
        Me.txtseri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtseri.Enabled = False
        Me.txtseri.Location = New System.Drawing.Point(88, 131)
        Me.txtseri.Name = "txtseri"
        Me.txtseri.Size = New System.Drawing.Size(259, 22)
        Me.txtseri.TabIndex = 106
        '
        'DockManager1
        '
        Me.DockManager1.DockingOptions.ShowCloseButton = False
        Me.DockManager1.DockingOptions.ShowMaximizeButton = False
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer3})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "System.Windows.Forms.StatusBar", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl", "DevExpress.XtraBars.Navigation.OfficeNavigationBar", "DevExpress.XtraBars.Navigation.TileNavPane", "DevExpress.XtraBars.TabFormControl", "DevExpress.XtraBars.FluentDesignSystem.FluentDesignFormControl", "DevExpress.XtraBars.ToolbarForm.ToolbarFormControl"})
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockControls.Add(Me.StandaloneBarDockControl2)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItem7, Me.btnSatirEkle, Me.btnSatirSil, Me.btnOtomatikGenislik, Me.btnYukari, Me.btnAsagi, Me.btnCopy, Me.btnDisardanAl, Me.BarButtonItem5, Me.btnYapistir, Me.btnDisaVer, Me.btnSutunSecimi, Me.btnDetay})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 16
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Standalone
        Me.Bar2.FloatLocation = New System.Drawing.Point(678, 451)
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirEkle), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSatirSil), New DevExpress.XtraBars.LinkPersistInfo(Me.btnOtomatikGenislik, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYukari, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAsagi), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCopy, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisardanAl, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYapistir), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDisaVer), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSutunSecimi, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDetay)})
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.StandaloneBarDockControl = Me.StandaloneBarDockControl2
        Me.Bar2.Text = "Main menu"
        '
        'btnSatirEkle
        '
        Me.btnSatirEkle.Caption = "Satır Ekle"
        Me.btnSatirEkle.Id = 4
        Me.btnSatirEkle.ImageOptions.Image = My.Resources.Resources.separator_16x16
        Me.btnSatirEkle.ImageOptions.LargeImage = My.Resources.Resources.separator_32x32
        Me.btnSatirEkle.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Insert), System.Windows.Forms.Keys))
        Me.btnSatirEkle.Name = "btnSatirEkle"
        '
        'btnSatirSil
        '
        Me.btnSatirSil.Caption = "Satır Sil"
        Me.btnSatirSil.Id = 5
        Me.btnSatirSil.ImageOptions.Image = My.Resources.Resources.none_16x16
        Me.btnSatirSil.ImageOptions.LargeImage = My.Resources.Resources.none_32x32
        Me.btnSatirSil.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys))
        Me.btnSatirSil.Name = "btnSatirSil"
        '
        'btnOtomatikGenislik
        '
        Me.btnOtomatikGenislik.Caption = "Otomatik Genişlik"
        Me.btnOtomatikGenislik.Id = 6
        Me.btnOtomatikGenislik.ImageOptions.Image = My.Resources.Resources.bestfit_16x16
        Me.btnOtomatikGenislik.ImageOptions.LargeImage = My.Resources.Resources.bestfit_32x32
        Me.btnOtomatikGenislik.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys))
        Me.btnOtomatikGenislik.Name = "btnOtomatikGenislik"
        '
        'btnYukari
        '
        Me.btnYukari.Caption = "Satırı Yukarı Taşı"
        Me.btnYukari.Id = 7
        Me.btnYukari.ImageOptions.Image = My.Resources.Resources.moveup_16x16
        Me.btnYukari.ImageOptions.LargeImage = My.Resources.Resources.moveup_32x32
        Me.btnYukari.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys))
        Me.btnYukari.Name = "btnYukari"
        '
        'btnAsagi
        '
        Me.btnAsagi.Caption = "Satırı Aşağı Taşı"
        Me.btnAsagi.Id = 8
        Me.btnAsagi.ImageOptions.Image = My.Resources.Resources.movedown_16x16
        Me.btnAsagi.ImageOptions.LargeImage = My.Resources.Resources.movedown_32x32
        Me.btnAsagi.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.btnAsagi.Name = "btnAsagi"
        '
        'btnCopy
        '
        Me.btnCopy.Caption = "Satır Kopyala"
        Me.btnCopy.Id = 9
        Me.btnCopy.ImageOptions.Image = My.Resources.Resources.copy_16x16
        Me.btnCopy.ImageOptions.LargeImage = My.Resources.Resources.copy_32x32
        Me.btnCopy.Name = "btnCopy"
        '
        'btnDisardanAl
        '
        Me.btnDisardanAl.Caption = "Dışardan Al"
        Me.btnDisardanAl.Id = 10
        Me.btnDisardanAl.ImageOptions.Image = My.Resources.Resources.export_16x16
        Me.btnDisardanAl.ImageOptions.LargeImage = My.Resources.Resources.export_32x32
        Me.btnDisardanAl.Name = "btnDisardanAl"
        '
        'btnYapistir
        '
        Me.btnYapistir.Caption = "Yapıştır"
        Me.btnYapistir.Id = 12
        Me.btnYapistir.ImageOptions.Image = My.Resources.Resources.paste_16x16
        Me.btnYapistir.ImageOptions.LargeImage = My.Resources.Resources.paste_32x32
        Me.btnYapistir.Name = "btnYapistir"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 13
        Me.btnDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x16
        Me.btnDisaVer.ImageOptions.LargeImage = My.Resources.Resources.exportfile_32x32
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnSutunSecimi
        '
        Me.btnSutunSecimi.Caption = "Sütun Seçimi"
        Me.btnSutunSecimi.Id = 14
        Me.btnSutunSecimi.ImageOptions.Image = My.Resources.Resources.customizegrid_16x16
        Me.btnSutunSecimi.ImageOptions.LargeImage = My.Resources.Resources.customizegrid_32x32
        Me.btnSutunSecimi.Name = "btnSutunSecimi"
        '
        'btnDetay
        '
        Me.btnDetay.Caption = "Ürün Detay Bilgi"
        Me.btnDetay.Id = 15
        Me.btnDetay.ImageOptions.Image = CType(resources.GetObject("btnDetay.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDetay.Name = "btnDetay"
        '
        'StandaloneBarDockControl2
        '
        Me.StandaloneBarDockControl2.CausesValidation = False
        Me.StandaloneBarDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.StandaloneBarDockControl2.Location = New System.Drawing.Point(2, 22)
        Me.StandaloneBarDockControl2.Manager = Me.BarManager1
        Me.StandaloneBarDockControl2.Name = "StandaloneBarDockControl2"
        Me.StandaloneBarDockControl2.Size = New System.Drawing.Size(945, 27)
        Me.StandaloneBarDockControl2.Text = "StandaloneBarDockControl2"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1326, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 909)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1326, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 909)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1326, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 909)
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Otomatik Genişlik"
        Me.BarButtonItem7.Id = 2
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "BarButtonItem5"
        Me.BarButtonItem5.Id = 11
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'panelContainer3
        '
        Me.panelContainer3.Controls.Add(Me.panelContainer2)
        Me.panelContainer3.Controls.Add(Me.DockPanel1)
        Me.panelContainer3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.panelContainer3.ID = New System.Guid("623f4a77-312d-48ce-8952-c56335150acd")
        Me.panelContainer3.Location = New System.Drawing.Point(0, 99)
        Me.panelContainer3.Name = "panelContainer3"
        Me.panelContainer3.OriginalSize = New System.Drawing.Size(371, 200)
        Me.panelContainer3.Size = New System.Drawing.Size(371, 810)
        Me.panelContainer3.Text = "panelContainer3"
        '
        'panelContainer2
        '
        Me.panelContainer2.ActiveChild = Me.DockPanel4
        Me.panelContainer2.Controls.Add(Me.DockPanel3)
        Me.panelContainer2.Controls.Add(Me.DockPanel4)
        Me.panelContainer2.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.panelContainer2.FloatVertical = True
        Me.panelContainer2.ID = New System.Guid("7762ee6a-d3ab-4480-b1be-4688bf1544f7")
        Me.panelContainer2.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer2.Name = "panelContainer2"
        Me.panelContainer2.OriginalSize = New System.Drawing.Size(371, 200)
        Me.panelContainer2.Size = New System.Drawing.Size(371, 224)
        Me.panelContainer2.Tabbed = True
        Me.panelContainer2.Text = "panelContainer2"
        '
        'DockPanel4
        '
        Me.DockPanel4.Controls.Add(Me.DockPanel4_Container)
        Me.DockPanel4.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel4.ID = New System.Guid("6df90bf0-9941-41bd-bff1-e8aa1d0ab626")
        Me.DockPanel4.Location = New System.Drawing.Point(3, 31)
        Me.DockPanel4.Name = "DockPanel4"
        Me.DockPanel4.OriginalSize = New System.Drawing.Size(364, 172)
        Me.DockPanel4.Size = New System.Drawing.Size(364, 159)
        Me.DockPanel4.Text = "Arıza Listesi"
        '
        'DockPanel4_Container
        '
        Me.DockPanel4_Container.Controls.Add(Me.GridControl3)
        Me.DockPanel4_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel4_Container.Name = "DockPanel4_Container"
        Me.DockPanel4_Container.Size = New System.Drawing.Size(364, 159)
        Me.DockPanel4_Container.TabIndex = 0
        '
        'GridControl3
        '
        Me.GridControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl3.Location = New System.Drawing.Point(0, 0)
        Me.GridControl3.MainView = Me.GridView2
        Me.GridControl3.Name = "GridControl3"
        Me.GridControl3.Size = New System.Drawing.Size(364, 159)
        Me.GridControl3.TabIndex = 18
        Me.GridControl3.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView2})
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView2.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView2.ColumnPanelRowHeight = 35
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn12, Me.GridColumn13})
        Me.GridView2.GridControl = Me.GridControl3
        Me.GridView2.IndicatorWidth = 45
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsView.ShowAutoFilterRow = True
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "Arıza Kodu"
        Me.GridColumn10.FieldName = "ARIZAKOD"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Count, "SERARIZAKOD", "{0}")})
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 0
        Me.GridColumn10.Width = 137
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "Açıklama"
        Me.GridColumn12.FieldName = "ARIZAACIK"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        Me.GridColumn12.Width = 321
        '
        'GridColumn13
        '
        Me.GridColumn13.Caption = "GridColumn3"
        Me.GridColumn13.FieldName = "SERARIZAID"
        Me.GridColumn13.Name = "GridColumn13"
        '
        'DockPanel3
        '
        Me.DockPanel3.Controls.Add(Me.DockPanel3_Container)
        Me.DockPanel3.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel3.ID = New System.Guid("6cd3297a-54fd-4f22-b45b-54336dc40109")
        Me.DockPanel3.Location = New System.Drawing.Point(3, 31)
        Me.DockPanel3.Name = "DockPanel3"
        Me.DockPanel3.OriginalSize = New System.Drawing.Size(364, 172)
        Me.DockPanel3.Size = New System.Drawing.Size(364, 159)
        Me.DockPanel3.Text = "Detay Bilgi"
        '
        'DockPanel3_Container
        '
        Me.DockPanel3_Container.Controls.Add(Me.chkGaranti)
        Me.DockPanel3_Container.Controls.Add(Me.LabelControl11)
        Me.DockPanel3_Container.Controls.Add(Me.txtcarkod)
        Me.DockPanel3_Container.Controls.Add(Me.btnSerInfo)
        Me.DockPanel3_Container.Controls.Add(Me.LabelControl7)
        Me.DockPanel3_Container.Controls.Add(Me.LabelControl6)
        Me.DockPanel3_Container.Controls.Add(Me.LabelControl5)
        Me.DockPanel3_Container.Controls.Add(Me.LabelControl4)
        Me.DockPanel3_Container.Controls.Add(Me.LabelControl3)
        Me.DockPanel3_Container.Controls.Add(Me.txtservisno)
        Me.DockPanel3_Container.Controls.Add(Me.txtcarunvan)
        Me.DockPanel3_Container.Controls.Add(Me.txtseri)
        Me.DockPanel3_Container.Controls.Add(Me.txtstok)
        Me.DockPanel3_Container.Controls.Add(Me.txtyetkili)
        Me.DockPanel3_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel3_Container.Name = "DockPanel3_Container"
        Me.DockPanel3_Container.Size = New System.Drawing.Size(364, 159)
        Me.DockPanel3_Container.TabIndex = 0
        '
        'chkGaranti
        '
        Me.chkGaranti.EditValue = True
        Me.chkGaranti.Location = New System.Drawing.Point(222, 11)
        Me.chkGaranti.MenuManager = Me.RibbonControl1
        Me.chkGaranti.Name = "chkGaranti"
        Me.chkGaranti.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.chkGaranti.Properties.OffText = "Garanti Dışı"
        Me.chkGaranti.Properties.OnText = "Garanti İçi"
        Me.chkGaranti.Properties.ReadOnly = True
        Me.chkGaranti.Size = New System.Drawing.Size(125, 24)
        Me.chkGaranti.TabIndex = 115
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(9, 38)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl11.TabIndex = 108
        Me.LabelControl11.Text = "Müşteri Kodu"
        '
        'txtcarkod
        '
        Me.txtcarkod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtcarkod.Enabled = False
        Me.txtcarkod.Location = New System.Drawing.Point(88, 35)
        Me.txtcarkod.Name = "txtcarkod"
        Me.txtcarkod.Size = New System.Drawing.Size(259, 22)
        Me.txtcarkod.TabIndex = 109
        '
        'btnSerInfo
        '
        Me.btnSerInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSerInfo.ImageOptions.Image = CType(resources.GetObject("btnSerInfo.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSerInfo.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnSerInfo.Location = New System.Drawing.Point(194, 10)
        Me.btnSerInfo.Name = "btnSerInfo"
        Me.btnSerInfo.Size = New System.Drawing.Size(22, 18)
        ToolTipItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        ToolTipItem1.Text = "Müşteri Bilgilerini <color>Görüntülemek </color>İçin Lütfen <b><u></u>Tıklayınız " &
    "...</b>"
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        Me.btnSerInfo.SuperTip = SuperToolTip1
        Me.btnSerInfo.TabIndex = 107
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(9, 134)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl7.TabIndex = 86
        Me.LabelControl7.Text = "Seri"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(9, 110)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(23, 13)
        Me.LabelControl6.TabIndex = 86
        Me.LabelControl6.Text = "Ürün"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(9, 86)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(27, 13)
        Me.LabelControl5.TabIndex = 86
        Me.LabelControl5.Text = "Yetkili"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(9, 62)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(31, 13)
        Me.LabelControl4.TabIndex = 86
        Me.LabelControl4.Text = "Unvan"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(9, 12)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(45, 13)
        Me.LabelControl3.TabIndex = 86
        Me.LabelControl3.Text = "Servis No"
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.DockPanel1_Container)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel1.ID = New System.Guid("2bf36bb0-d5f6-47a0-a59a-f0474bb2fcc5")
        Me.DockPanel1.Location = New System.Drawing.Point(0, 224)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(371, 200)
        Me.DockPanel1.Size = New System.Drawing.Size(371, 586)
        Me.DockPanel1.Text = "Aktiviteler"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.GridControl2)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(3, 31)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(364, 552)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'GridControl2
        '
        Me.GridControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl2.Location = New System.Drawing.Point(0, 0)
        Me.GridControl2.MainView = Me.TileView1
        Me.GridControl2.MenuManager = Me.RibbonControl1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.secEkip, Me.secArac, Me.secDurum, Me.RepositoryItemPictureEdit1})
        Me.GridControl2.Size = New System.Drawing.Size(364, 552)
        Me.GridControl2.TabIndex = 0
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileView1})
        '
        'TileView1
        '
        Me.TileView1.Appearance.ItemFocused.BackColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.Information
        Me.TileView1.Appearance.ItemFocused.ForeColor = Color.White
        Me.TileView1.Appearance.ItemFocused.Options.UseBackColor = True
        Me.TileView1.Appearance.ItemFocused.Options.UseForeColor = True
        Me.TileView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSERAKTID, Me.colSERAKTSERID, Me.colSERAKTTARIH, Me.colSERAKTDURUM, Me.colSERAKTEKIP, Me.colSERAKTARAC, Me.colSERAKTARACKM, Me.colSERAKTBASTAR, Me.colSERAKTBASSAAT, Me.colSERAKTSERSAAT, Me.colSERAKTACIKLAMA, Me.colSERAKTILKKULKOD, Me.colSERAKTILKTAR, Me.colSERAKTSONKULKOD, Me.colSERAKTSONTAR, Me.TileViewColumn1})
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
        TileViewItemElement1.Column = Me.TileViewColumn1
        TileViewItemElement1.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement1.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement1.StretchHorizontal = True
        TileViewItemElement1.StretchVertical = True
        TileViewItemElement1.Text = "TileViewColumn1"
        TileViewItemElement1.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.Appearance.Normal.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        TileViewItemElement2.Appearance.Normal.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.ControlText
        TileViewItemElement2.Appearance.Normal.Options.UseFont = True
        TileViewItemElement2.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement2.Column = Me.colSERAKTEKIP
        TileViewItemElement2.ColumnIndex = 1
        TileViewItemElement2.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement2.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement2.Text = "colSERAKTEKIP"
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleLeft
        TileViewItemElement3.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Left
        TileViewItemElement3.AnchorElementIndex = 4
        TileViewItemElement3.Appearance.Normal.ForeColor = DevExpress.LookAndFeel.DXSkinColors.ForeColors.DisabledText
        TileViewItemElement3.Appearance.Normal.Options.UseForeColor = True
        TileViewItemElement3.ColumnIndex = 1
        TileViewItemElement3.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement3.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement3.RowIndex = 1
        TileViewItemElement3.Text = "Tarih"
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.AnchorAlignment = DevExpress.Utils.AnchorAlignment.Right
        TileViewItemElement4.Column = Me.colSERAKTDURUM
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement4.RowIndex = 2
        TileViewItemElement4.Text = "colSERAKTDURUM"
        TileViewItemElement4.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomCenter
        TileViewItemElement5.Appearance.Normal.Font = New Font("Tahoma", 8.25!, FontStyle.Bold)
        TileViewItemElement5.Appearance.Normal.Options.UseFont = True
        TileViewItemElement5.Column = Me.colSERAKTTARIH
        TileViewItemElement5.ColumnIndex = 1
        TileViewItemElement5.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement5.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
        TileViewItemElement5.RowIndex = 1
        TileViewItemElement5.Text = "colSERAKTTARIH"
        TileViewItemElement5.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomLeft
        TileViewItemElement6.Appearance.Normal.Font = New Font("Calibri", 8.25!)
        TileViewItemElement6.Appearance.Normal.Options.UseFont = True
        TileViewItemElement6.Column = Me.colSERAKTACIKLAMA
        TileViewItemElement6.ColumnIndex = 1
        TileViewItemElement6.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleCenter
        TileViewItemElement6.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.Squeeze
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
        '
        'colSERAKTID
        '
        Me.colSERAKTID.FieldName = "SERAKTID"
        Me.colSERAKTID.Name = "colSERAKTID"
        Me.colSERAKTID.Visible = True
        Me.colSERAKTID.VisibleIndex = 0
        '
        'colSERAKTSERID
        '
        Me.colSERAKTSERID.FieldName = "SERAKTSERID"
        Me.colSERAKTSERID.Name = "colSERAKTSERID"
        Me.colSERAKTSERID.Visible = True
        Me.colSERAKTSERID.VisibleIndex = 1
        '
        'colSERAKTARACKM
        '
        Me.colSERAKTARACKM.FieldName = "SERAKTARACKM"
        Me.colSERAKTARACKM.Name = "colSERAKTARACKM"
        Me.colSERAKTARACKM.Visible = True
        Me.colSERAKTARACKM.VisibleIndex = 6
        '
        'colSERAKTBASTAR
        '
        Me.colSERAKTBASTAR.FieldName = "SERAKTBASTAR"
        Me.colSERAKTBASTAR.Name = "colSERAKTBASTAR"
        Me.colSERAKTBASTAR.Visible = True
        Me.colSERAKTBASTAR.VisibleIndex = 7
        '
        'colSERAKTBASSAAT
        '
        Me.colSERAKTBASSAAT.FieldName = "SERAKTBASSAAT"
        Me.colSERAKTBASSAAT.Name = "colSERAKTBASSAAT"
        Me.colSERAKTBASSAAT.Visible = True
        Me.colSERAKTBASSAAT.VisibleIndex = 8
        '
        'colSERAKTSERSAAT
        '
        Me.colSERAKTSERSAAT.FieldName = "SERAKTSERSAAT"
        Me.colSERAKTSERSAAT.Name = "colSERAKTSERSAAT"
        Me.colSERAKTSERSAAT.Visible = True
        Me.colSERAKTSERSAAT.VisibleIndex = 9
        '
        'colSERAKTILKKULKOD
        '
        Me.colSERAKTILKKULKOD.FieldName = "SERAKTILKKULKOD"
        Me.colSERAKTILKKULKOD.Name = "colSERAKTILKKULKOD"
        Me.colSERAKTILKKULKOD.Visible = True
        Me.colSERAKTILKKULKOD.VisibleIndex = 11
        '
        'colSERAKTILKTAR
        '
        Me.colSERAKTILKTAR.FieldName = "SERAKTILKTAR"
        Me.colSERAKTILKTAR.Name = "colSERAKTILKTAR"
        Me.colSERAKTILKTAR.Visible = True
        Me.colSERAKTILKTAR.VisibleIndex = 12
        '
        'colSERAKTSONKULKOD
        '
        Me.colSERAKTSONKULKOD.FieldName = "SERAKTSONKULKOD"
        Me.colSERAKTSONKULKOD.Name = "colSERAKTSONKULKOD"
        Me.colSERAKTSONKULKOD.Visible = True
        Me.colSERAKTSONKULKOD.VisibleIndex = 13
        '
        'colSERAKTSONTAR
        '
        Me.colSERAKTSONTAR.FieldName = "SERAKTSONTAR"
        Me.colSERAKTSONTAR.Name = "colSERAKTSONTAR"
        Me.colSERAKTSONTAR.Visible = True
        Me.colSERAKTSONTAR.VisibleIndex = 14
        '
        'txtGonderiTipi
        '
        Me.txtGonderiTipi.EnterMoveNextControl = True
        Me.txtGonderiTipi.Location = New System.Drawing.Point(125, 79)
        Me.txtGonderiTipi.Name = "txtGonderiTipi"
        Me.txtGonderiTipi.Properties.AutoHeight = False
        EditorButtonImageOptions5.Image = CType(resources.GetObject("EditorButtonImageOptions5.Image"), System.Drawing.Image)
        Me.txtGonderiTipi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Minus), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up, "", -1, True, True, True, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.txtGonderiTipi.Properties.ButtonsStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGonderiTipi.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GONTIPID", "GONTIPID", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None, DevExpress.Utils.DefaultBoolean.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GONTIPACIKLAMA", "Açıklama")})
        Me.txtGonderiTipi.Properties.NullText = "Gönderi Tipi Seçiniz ..."
        Me.txtGonderiTipi.Size = New System.Drawing.Size(182, 20)
        Me.txtGonderiTipi.TabIndex = 2
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(15, 80)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl10.TabIndex = 107
        Me.LabelControl10.Text = "Gönderi Tipi"
        '
        'txtaciklama
        '
        Me.txtaciklama.Location = New System.Drawing.Point(378, 47)
        Me.txtaciklama.Name = "txtaciklama"
        Me.txtaciklama.Properties.MaxLength = 5000
        Me.txtaciklama.Size = New System.Drawing.Size(505, 189)
        Me.txtaciklama.TabIndex = 9
        '
        'txtbastar
        '
        Me.txtbastar.EditValue = Nothing
        Me.txtbastar.Enabled = False
        Me.txtbastar.EnterMoveNextControl = True
        Me.txtbastar.Location = New System.Drawing.Point(125, 131)
        Me.txtbastar.MenuManager = Me.RibbonControl1
        Me.txtbastar.Name = "txtbastar"
        Me.txtbastar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbastar.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtbastar.Size = New System.Drawing.Size(182, 22)
        Me.txtbastar.TabIndex = 4
        '
        'txtSerID
        '
        Me.txtSerID.Enabled = False
        Me.txtSerID.EnterMoveNextControl = True
        Me.txtSerID.Location = New System.Drawing.Point(638, 19)
        Me.txtSerID.MenuManager = Me.RibbonControl1
        Me.txtSerID.Name = "txtSerID"
        Me.txtSerID.Properties.Appearance.Options.UseTextOptions = True
        Me.txtSerID.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtSerID.Size = New System.Drawing.Size(56, 22)
        Me.txtSerID.TabIndex = 105
        Me.txtSerID.Visible = False
        '
        'txtRefNo
        '
        Me.txtRefNo.Enabled = False
        Me.txtRefNo.EnterMoveNextControl = True
        Me.txtRefNo.Location = New System.Drawing.Point(753, 21)
        Me.txtRefNo.MenuManager = Me.RibbonControl1
        Me.txtRefNo.Name = "txtRefNo"
        Me.txtRefNo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRefNo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtRefNo.Size = New System.Drawing.Size(130, 22)
        Me.txtRefNo.TabIndex = 104
        '
        'lblaciklama
        '
        Me.lblaciklama.Location = New System.Drawing.Point(331, 53)
        Me.lblaciklama.Name = "lblaciklama"
        Me.lblaciklama.Size = New System.Drawing.Size(41, 13)
        Me.lblaciklama.TabIndex = 103
        Me.lblaciklama.Text = "Açıklama"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(707, 25)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(40, 13)
        Me.LabelControl8.TabIndex = 95
        Me.LabelControl8.Text = "Kayıt No"
        '
        'GridControl1
        '
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(2, 49)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEdit1, Me.secStkKod, Me.secBirim, Me.s, Me.SecDovKod, Me.RepositoryItemTextEdit1, Me.RepositoryItemTextEdit2, Me.secKodTipi})
        Me.GridControl1.Size = New System.Drawing.Size(945, 443)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.ColumnPanelRowHeight = 35
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn1, Me.GridColumn2, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn9, Me.GridColumn11, Me.GridColumn14})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.IndicatorWidth = 45
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsNavigation.EnterMoveNextColumn = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.ColumnHeaderAutoHeight = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Parça Id"
        Me.GridColumn3.FieldName = "SERHARPARID"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Fiş Id"
        Me.GridColumn1.FieldName = "SERHARPARFISID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.ShowInCustomizationForm = False
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Ürün Kodu"
        Me.GridColumn2.ColumnEdit = Me.secStkKod
        Me.GridColumn2.FieldName = "SERHARPARKOD"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 105
        '
        'secStkKod
        '
        Me.secStkKod.AutoHeight = False
        Me.secStkKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, EditorButtonImageOptions7, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.secStkKod.Name = "secStkKod"
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "Ürün Cinsi"
        Me.GridColumn4.FieldName = "SERHARPARCINS"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 2
        Me.GridColumn4.Width = 254
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "Birim"
        Me.GridColumn5.ColumnEdit = Me.secBirim
        Me.GridColumn5.FieldName = "SERHARPARBIRIM"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 3
        Me.GridColumn5.Width = 67
        '
        'secBirim
        '
        Me.secBirim.AutoHeight = False
        Me.secBirim.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secBirim.Name = "secBirim"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "Miktar"
        Me.GridColumn6.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn6.DisplayFormat.FormatString = "n2"
        Me.GridColumn6.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn6.FieldName = "SERHARPARMIKTAR"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 4
        Me.GridColumn6.Width = 72
        '
        'RepositoryItemTextEdit1
        '
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatString = "N2"
        Me.RepositoryItemTextEdit1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.EditFormat.FormatString = "N2"
        Me.RepositoryItemTextEdit1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit1.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RepositoryItemTextEdit1.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.RepositoryItemTextEdit1.MaskSettings.Set("mask", "N2")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.UseMaskAsDisplayFormat = True
        '
        'GridColumn7
        '
        Me.GridColumn7.Caption = "Fiyat"
        Me.GridColumn7.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn7.DisplayFormat.FormatString = "n2"
        Me.GridColumn7.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn7.FieldName = "SERHARPARFIYAT"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 5
        Me.GridColumn7.Width = 79
        '
        'GridColumn8
        '
        Me.GridColumn8.Caption = "Tutar"
        Me.GridColumn8.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn8.DisplayFormat.FormatString = "n2"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn8.FieldName = "SERHARPARTUTAR"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "SERHARPARTUTAR", "{0:n2}")})
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 6
        Me.GridColumn8.Width = 107
        '
        'GridColumn9
        '
        Me.GridColumn9.Caption = "Döviz Kodu"
        Me.GridColumn9.ColumnEdit = Me.SecDovKod
        Me.GridColumn9.FieldName = "SERHARPARDOVKOD"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 7
        Me.GridColumn9.Width = 70
        '
        'SecDovKod
        '
        Me.SecDovKod.AutoHeight = False
        Me.SecDovKod.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Redo, "", -1, True, True, False, EditorButtonImageOptions8, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.Enter), SerializableAppearanceObject29, SerializableAppearanceObject30, SerializableAppearanceObject31, SerializableAppearanceObject32, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.SecDovKod.Name = "SecDovKod"
        '
        'GridColumn11
        '
        Me.GridColumn11.Caption = "Döviz Kuru"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemTextEdit2
        Me.GridColumn11.DisplayFormat.FormatString = "n4"
        Me.GridColumn11.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumn11.FieldName = "SERHARPARDOVKUR"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 8
        Me.GridColumn11.Width = 60
        '
        'RepositoryItemTextEdit2
        '
        Me.RepositoryItemTextEdit2.AutoHeight = False
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatString = "n5"
        Me.RepositoryItemTextEdit2.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.EditFormat.FormatString = "n5"
        Me.RepositoryItemTextEdit2.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEdit2.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.RepositoryItemTextEdit2.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.RepositoryItemTextEdit2.MaskSettings.Set("mask", "n5")
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        Me.RepositoryItemTextEdit2.NullText = "0,00"
        Me.RepositoryItemTextEdit2.UseMaskAsDisplayFormat = True
        '
        'GridColumn14
        '
        Me.GridColumn14.Caption = "Kod Tipi"
        Me.GridColumn14.ColumnEdit = Me.secKodTipi
        Me.GridColumn14.FieldName = "SERHARPARKODTIP"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 0
        Me.GridColumn14.Width = 97
        '
        'secKodTipi
        '
        Me.secKodTipi.AutoHeight = False
        Me.secKodTipi.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.secKodTipi.Name = "secKodTipi"
        Me.secKodTipi.NullText = ""
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        's
        '
        Me.s.AutoHeight = False
        Me.s.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.s.Name = "s"
        '
        'panelContainer1
        '
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.panelContainer1.ID = New System.Guid("6d51f09b-a042-4d7c-9c2d-503d7204437a")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(376, 536)
        Me.panelContainer1.Size = New System.Drawing.Size(376, 732)
        Me.panelContainer1.Text = "panelContainer1"
        '
        'btnTasi
        '
        Me.btnTasi.ImageOptions.Image = My.Resources.Resources.movepivottable_16x16
        Me.btnTasi.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.BottomCenter
        Me.btnTasi.Location = New System.Drawing.Point(313, 23)
        Me.btnTasi.Name = "btnTasi"
        Me.btnTasi.Size = New System.Drawing.Size(24, 24)
        Me.btnTasi.TabIndex = 115
        '
        'txtAktId
        '
        Me.txtAktId.Enabled = False
        Me.txtAktId.EnterMoveNextControl = True
        Me.txtAktId.Location = New System.Drawing.Point(502, 19)
        Me.txtAktId.MenuManager = Me.RibbonControl1
        Me.txtAktId.Name = "txtAktId"
        Me.txtAktId.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAktId.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtAktId.Size = New System.Drawing.Size(130, 22)
        Me.txtAktId.TabIndex = 122
        Me.txtAktId.Visible = False
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Appearance.BorderColor = Color.Gray
        Me.SplitContainerControl1.Appearance.Options.UseBorderColor = True
        Me.SplitContainerControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D
        Me.SplitContainerControl1.Dock = DockStyle.Fill
        Me.SplitContainerControl1.Horizontal = False
        Me.SplitContainerControl1.Location = New System.Drawing.Point(371, 99)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl12)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtMakinaSaati)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtdurum)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtAktId)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl2)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.btnTasi)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl13)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtSerID)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblBasTar)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtGonderiTipi)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl9)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtRefNo)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtarac)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblbasSaat)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtekip)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl8)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblaciklama)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl10)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.LabelControl1)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lblAracKm)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtServisSaati)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtcikiskm)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtbastar)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtaciklama)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.txtbassaat)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.XtraTabControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(955, 810)
        Me.SplitContainerControl1.SplitterPosition = 274
        Me.SplitContainerControl1.TabIndex = 0
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(15, 248)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(99, 13)
        Me.LabelControl12.TabIndex = 124
        Me.LabelControl12.Text = "Makine Çalışma Saati"
        '
        'txtMakinaSaati
        '
        Me.txtMakinaSaati.EnterMoveNextControl = True
        Me.txtMakinaSaati.Location = New System.Drawing.Point(125, 244)
        Me.txtMakinaSaati.Name = "txtMakinaSaati"
        Me.txtMakinaSaati.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMakinaSaati.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMakinaSaati.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.RegExpMaskManager))
        Me.txtMakinaSaati.Properties.MaskSettings.Set("mask", "\d+")
        Me.txtMakinaSaati.Properties.MaxLength = 9
        Me.txtMakinaSaati.Properties.NullText = "0"
        Me.txtMakinaSaati.Properties.UseMaskAsDisplayFormat = True
        Me.txtMakinaSaati.Size = New System.Drawing.Size(182, 22)
        Me.txtMakinaSaati.TabIndex = 8
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(951, 520)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.ImageOptions.Image = CType(resources.GetObject("XtraTabPage1.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(949, 494)
        Me.XtraTabPage1.Text = "Parça - İşçilik Seçimi"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.GridControl1)
        Me.GroupControl1.Controls.Add(Me.StandaloneBarDockControl2)
        Me.GroupControl1.CustomHeaderButtonsLocation = DevExpress.Utils.GroupElementLocation.AfterText
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(949, 494)
        Me.GroupControl1.TabIndex = 0
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.UserDocument1)
        Me.XtraTabPage2.ImageOptions.Image = CType(resources.GetObject("XtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(949, 494)
        Me.XtraTabPage2.Text = "Doküman"
        '
        'UserDocument1
        '
        Me.UserDocument1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserDocument1.Location = New System.Drawing.Point(0, 0)
        Me.UserDocument1.Name = "UserDocument1"
        Me.UserDocument1.Size = New System.Drawing.Size(949, 494)
        Me.UserDocument1.TabIndex = 0
        '
        'FrmAktServis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1326, 909)
        Me.Controls.Add(Me.SplitContainerControl1)
        Me.Controls.Add(Me.panelContainer3)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.IconOptions.Image = My.Resources.Resources.information_16x16
        Me.Name = "FrmAktServis"
        Me.Ribbon = Me.RibbonControl1
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Servis Bilgi Girişi"
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secEkip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secDurum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secArac, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtarac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtekip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbassaat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcikiskm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtdurum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServisSaati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarunvan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtyetkili.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtservisno.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtstok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtseri.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer3.ResumeLayout(False)
        Me.panelContainer2.ResumeLayout(False)
        Me.DockPanel4.ResumeLayout(False)
        Me.DockPanel4_Container.ResumeLayout(False)
        CType(Me.GridControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel3.ResumeLayout(False)
        Me.DockPanel3_Container.ResumeLayout(False)
        Me.DockPanel3_Container.PerformLayout()
        CType(Me.chkGaranti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcarkod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockPanel1.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGonderiTipi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaciklama.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbastar.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtbastar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSerID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefNo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secStkKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secBirim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecDovKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.secKodTipi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAktId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        Me.SplitContainerControl1.Panel1.PerformLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.txtMakinaSaati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
