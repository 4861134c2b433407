Imports DevExpress.XtraMap

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmDashboardService
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MapControl1 = New DevExpress.XtraMap.MapControl()
        Me.VectorItemsLayer1 = New DevExpress.XtraMap.VectorItemsLayer()
        Me.OpenStreetMapDataProvider1 = New DevExpress.XtraMap.OpenStreetMapDataProvider()
        Me.ımageLayer2 = New DevExpress.XtraMap.ImageLayer()
        Me.MapItemStorage1 = New DevExpress.XtraMap.MapItemStorage()
        CType(Me.MapControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MapControl1
        '
        Me.MapControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MapControl1.Layers.Add(Me.VectorItemsLayer1)
        Me.MapControl1.Layers.Add(Me.ımageLayer2)
        Me.MapControl1.Location = New System.Drawing.Point(0, 0)
        Me.MapControl1.Name = "MapControl1"
        Me.MapControl1.NavigationPanelOptions.ShowCoordinates = False
        Me.MapControl1.NavigationPanelOptions.ShowKilometersScale = False
        Me.MapControl1.NavigationPanelOptions.ShowMilesScale = False
        Me.MapControl1.Size = New System.Drawing.Size(1055, 548)
        Me.MapControl1.TabIndex = 0
        '
        'VectorItemsLayer1
        '
        Me.VectorItemsLayer1.Data = Me.MapItemStorage1
        '
        'OpenStreetMapDataProvider1
        '
        Me.OpenStreetMapDataProvider1.TileUriTemplate = "https://{0}.tile.INSERT_SERVER_NAME.com/{1}/{2}/{3}.png"
        '
        'ımageLayer2
        '
        Me.ımageLayer2.DataProvider = Me.OpenStreetMapDataProvider1
        '
        'FrmDashboardService
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1055, 548)
        Me.Controls.Add(Me.MapControl1)
        Me.Name = "FrmDashboardService"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Servis Arıza Görünümleri"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.MapControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MapControl1 As MapControl
    Friend WithEvents VectorItemsLayer1 As VectorItemsLayer
    Friend WithEvents MapItemStorage1 As MapItemStorage
    Friend WithEvents ımageLayer2 As ImageLayer
    Friend WithEvents OpenStreetMapDataProvider1 As OpenStreetMapDataProvider
End Class
