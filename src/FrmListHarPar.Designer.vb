<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmListHarPar
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmListHarPar))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.btnFiltre = New DevExpress.XtraBars.BarEditItem()
        Me.btnFiltreComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.btnTaleb = New DevExpress.XtraBars.BarButtonItem()
        Me.btnHareket = New DevExpress.XtraBars.BarButtonItem()
        Me.btnOtomatikGenislik = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYenile = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDisaVer = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKapat = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.UserListHarPar1 = New QuaveRex.userListHarPar()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnFiltreComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnOtomatikGenislik, Me.btnYenile, Me.btnDisaVer, Me.btnKapat, Me.btnFiltre, Me.btnTaleb, Me.btnHareket})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 7
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btnFiltreComboBox})
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.Width), DevExpress.XtraBars.BarLinkUserDefines), Me.btnFiltre, "", True, True, True, 155, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnTaleb, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnHareket, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnOtomatikGenislik, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnYenile, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnDisaVer, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.btnKapat, "", True, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Main menu"
        '
        'btnFiltre
        '
        Me.btnFiltre.Caption = "Parça Durumu"
        Me.btnFiltre.Edit = Me.btnFiltreComboBox
        Me.btnFiltre.Id = 4
        Me.btnFiltre.ImageOptions.Image = My.Resources.Resources.record_16x16
        Me.btnFiltre.ImageOptions.LargeImage = My.Resources.Resources.record_32x32
        Me.btnFiltre.Name = "btnFiltre"
        '
        'btnFiltreComboBox
        '
        Me.btnFiltreComboBox.AutoHeight = False
        Me.btnFiltreComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.btnFiltreComboBox.Items.AddRange(New Object() {"Planlanan", "Tamamlanan"})
        Me.btnFiltreComboBox.Name = "btnFiltreComboBox"
        Me.btnFiltreComboBox.Tag = "Planlanan"
        Me.btnFiltreComboBox.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'btnTaleb
        '
        Me.btnTaleb.Caption = "Servis Talebini Görüntüle"
        Me.btnTaleb.Id = 5
        Me.btnTaleb.ImageOptions.SvgImage = My.Resources.Resources.customerprofilereport
        Me.btnTaleb.Name = "btnTaleb"
        '
        'btnHareket
        '
        Me.btnHareket.Caption = "Servis Hareketini Görüntüle"
        Me.btnHareket.Id = 6
        Me.btnHareket.ImageOptions.SvgImage = My.Resources.Resources.productspecificationssummary
        Me.btnHareket.Name = "btnHareket"
        '
        'btnOtomatikGenislik
        '
        Me.btnOtomatikGenislik.Caption = "Otomatik Genişlik"
        Me.btnOtomatikGenislik.Id = 0
        Me.btnOtomatikGenislik.ImageOptions.Image = CType(resources.GetObject("btnOtomatikGenislik.ImageOptions.Image"), System.Drawing.Image)
        Me.btnOtomatikGenislik.ImageOptions.LargeImage = CType(resources.GetObject("btnOtomatikGenislik.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnOtomatikGenislik.Name = "btnOtomatikGenislik"
        '
        'btnYenile
        '
        Me.btnYenile.Caption = "Yenile"
        Me.btnYenile.Id = 1
        Me.btnYenile.ImageOptions.Image = CType(resources.GetObject("btnYenile.ImageOptions.Image"), System.Drawing.Image)
        Me.btnYenile.ImageOptions.LargeImage = CType(resources.GetObject("btnYenile.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnYenile.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.btnYenile.Name = "btnYenile"
        '
        'btnDisaVer
        '
        Me.btnDisaVer.Caption = "Dışa Ver"
        Me.btnDisaVer.Id = 2
        Me.btnDisaVer.ImageOptions.Image = My.Resources.Resources.exportfile_16x161
        Me.btnDisaVer.ImageOptions.LargeImage = My.Resources.Resources.exportfile_32x321
        Me.btnDisaVer.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.btnDisaVer.Name = "btnDisaVer"
        '
        'btnKapat
        '
        Me.btnKapat.Caption = "Kapat"
        Me.btnKapat.Id = 3
        Me.btnKapat.ImageOptions.Image = CType(resources.GetObject("btnKapat.ImageOptions.Image"), System.Drawing.Image)
        Me.btnKapat.ImageOptions.LargeImage = CType(resources.GetObject("btnKapat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnKapat.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Escape)
        Me.btnKapat.Name = "btnKapat"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Manager = Me.BarManager1
        Me.barDockControlTop.Size = New System.Drawing.Size(1470, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 660)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1470, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 636)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1470, 24)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 636)
        '
        'UserListHarPar1
        '
        Me.UserListHarPar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserListHarPar1.Location = New System.Drawing.Point(0, 24)
        Me.UserListHarPar1.Name = "UserListHarPar1"
        Me.UserListHarPar1.Size = New System.Drawing.Size(1470, 636)
        Me.UserListHarPar1.TabIndex = 4
        '
        'FrmListHarPar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1470, 660)
        Me.Controls.Add(Me.UserListHarPar1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.IconOptions.Image = My.Resources.Resources.boproductgroup_16x16
        Me.Name = "FrmListHarPar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Servis Parça Listesi"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnFiltreComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnOtomatikGenislik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYenile As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKapat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFiltre As DevExpress.XtraBars.BarEditItem
    Friend WithEvents btnFiltreComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents btnTaleb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHareket As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents UserListHarPar1 As userListHarPar
End Class
