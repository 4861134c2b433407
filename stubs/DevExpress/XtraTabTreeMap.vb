' Stand-in for the DevExpress controls: tabs (DevExpress.XtraTab), the tree list
' (DevExpress.XtraTreeList) and the map (DevExpress.XtraMap). The map loads no tiles: it draws
' each pushpin's text at its place, projected around CenterPoint at ZoomLevel.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes

Namespace DevExpress.XtraTab
    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    ''' <summary>A tab control whose pages can be hidden with PageVisible.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Friend ReadOnly AllPages As New List(Of XtraTabPage)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New PageAppearance
        Public Property BorderStyle As XtraEditors.Controls.BorderStyles
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, XtraTabPage)
            If p IsNot Nothing AndAlso Not AllPages.Contains(p) Then
                AllPages.Add(p)
                p.Owner = Me
                ' Hidden pages are taken out of TabPages here, so TabPages lists only the visible
                ' pages, while in DevExpress TabPages keeps every page and PageVisible only hides
                ' the page's header.
                If Not p.PageVisible Then TabPages.Remove(p)
            End If
        End Sub
        Friend Sub ShowPage(p As XtraTabPage, visible As Boolean)
            If Not visible Then
                TabPages.Remove(p)
            ElseIf Not TabPages.Contains(p) Then
                TabPages.Insert(AllPages.Where(Function(x) x.PageVisible).ToList().IndexOf(p), p)
            End If
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Private _visible As Boolean = True
        Friend Owner As XtraTabControl
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Property PageVisible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                If Owner IsNot Nothing Then Owner.ShowPage(Me, value)
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraTreeList
    Public Enum DragNodesMode
        [Default]
        [Single]
        Multiple
        None
    End Enum
    Public Class TreeListOptionsDragAndDrop
        Public Property DragNodesMode As DragNodesMode
    End Class
    Public Class TreeListOptionsBehavior
        Public Property Editable As Boolean = True
    End Class

    ''' <summary>
    ''' The rows of DataSource as a tree: a row hangs under the row whose KeyFieldName value is its
    ''' ParentFieldName value; it is a root when there is none (or the parent is itself). Nodes are
    ''' numbered (Id) in the order they are made. The user edits a node's text in place.
    ''' </summary>
    Public Class TreeList
        Inherits Control
        Implements ISupportInitialize
        ''' <summary>
        ''' Label editing is always on, so the user can edit a node's text even when
        ''' OptionsBehavior.Editable is False, which in DevExpress blocks in-place editing.
        ''' </summary>
        Private ReadOnly view As New TreeView With {.Dock = DockStyle.Fill, .LabelEdit = True, .HideSelection = False}
        Private _source As DataTable
        Private nextId As Integer
        Public Property KeyFieldName As String = ""
        Public Property ParentFieldName As String = ""
        Public Property IndicatorWidth As Integer
        Public Property MenuManager As Object
        Public ReadOnly Property Columns As New List(Of TreeListColumn)
        Public ReadOnly Property Nodes As New TreeListNodes
        ''' <summary>
        ''' DragNodesMode is stored but never read, so nodes cannot be dragged in this stub whatever
        ''' its value, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property OptionsDragAndDrop As New TreeListOptionsDragAndDrop
        Public ReadOnly Property OptionsBehavior As New TreeListOptionsBehavior
        Public Sub New()
            Controls.Add(view)
            AddHandler view.AfterLabelEdit, Sub(s, e)
                                                If e.Label Is Nothing Then Return
                                                Dim n = CType(e.Node.Tag, TreeListNode)
                                                n.Row(TextField) = e.Label
                                            End Sub
        End Sub
        ''' <summary>
        ''' Each node shows a single field: the first visible column by VisibleIndex, or the table's
        ''' first column when no column is visible, whereas DevExpress shows a cell for each visible
        ''' column.
        ''' </summary>
        Private ReadOnly Property TextField As String
            Get
                Dim c = Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex).FirstOrDefault()
                Return If(c IsNot Nothing, c.FieldName, _source.Columns(0).ColumnName)
            End Get
        End Property

        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = If(TypeOf value Is DataView, CType(value, DataView).Table, TryCast(value, DataTable))
                Build()
            End Set
        End Property
        Private Sub Build()
            Nodes.Clear()
            view.Nodes.Clear()
            nextId = 0
            If _source Is Nothing Then Return
            Dim byKey As New Dictionary(Of String, TreeListNode)
            Dim made As New List(Of TreeListNode)
            For Each r As DataRow In _source.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                Dim n = NewNode(r)
                made.Add(n)
                Dim k = If(KeyFieldName = "", "", r(KeyFieldName).ToString())
                If Not byKey.ContainsKey(k) Then byKey(k) = n
            Next
            For Each n In made
                Dim p As TreeListNode = Nothing
                If ParentFieldName <> "" Then byKey.TryGetValue(n.Row(ParentFieldName).ToString(), p)
                Attach(n, If(p Is n, Nothing, p))
            Next
        End Sub
        Private Function NewNode(r As DataRow) As TreeListNode
            Dim n As New TreeListNode(nextId, r, Me)
            nextId += 1
            n.View.Tag = n
            n.View.Text = If(IsDBNull(r(TextField)), "", r(TextField).ToString())
            Return n
        End Function
        Private Sub Attach(n As TreeListNode, parent As TreeListNode)
            n.ParentNode = parent
            If parent Is Nothing Then
                Nodes.Add(n)
                view.Nodes.Add(n.View)
            Else
                parent.Nodes.Add(n)
                parent.View.Nodes.Add(n.View)
            End If
        End Sub

        ''' <summary>Adds a row with the given column values under parentNode (a node, or -1 for the root level).</summary>
        Public Function AppendNode(nodeData As Object, parentNode As Object) As TreeListNode
            If _source Is Nothing Then Return Nothing
            Dim parent = TryCast(parentNode, TreeListNode)
            If parent Is Nothing AndAlso TypeOf parentNode Is Integer Then parent = GetNodeList().FirstOrDefault(Function(x) x.Id = CInt(parentNode))
            Dim r = _source.NewRow()
            Dim values = TryCast(nodeData, Object())
            Dim fields = If(Columns.Count > 0, Columns.Select(Function(c) c.FieldName).ToList(), _source.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName).ToList())
            If values IsNot Nothing Then
                For i = 0 To Math.Min(values.Length, fields.Count) - 1
                    r(fields(i)) = If(values(i), DBNull.Value)
                Next
            End If
            If KeyFieldName <> "" Then r(KeyFieldName) = nextId
            If ParentFieldName <> "" AndAlso parent IsNot Nothing Then r(ParentFieldName) = parent.Row(KeyFieldName)
            _source.Rows.Add(r)
            Dim n = NewNode(r)
            Attach(n, parent)
            Return n
        End Function
        ''' <summary>Removes the node, its children and their rows.</summary>
        Public Sub DeleteNode(node As TreeListNode)
            If node Is Nothing Then Return
            For Each n In node.Nodes.ToList()
                DeleteNode(n)
            Next
            If node.ParentNode Is Nothing Then Nodes.Remove(node) Else node.ParentNode.Nodes.Remove(node)
            node.View.Remove()
            node.Row.Delete()
        End Sub
        ''' <summary>Every node, each before its children.</summary>
        Public Function GetNodeList() As List(Of TreeListNode)
            Dim l As New List(Of TreeListNode)
            Dim walk As Action(Of TreeListNodes) = Nothing
            walk = Sub(ns)
                       For Each n In ns
                           l.Add(n)
                           walk(n.Nodes)
                       Next
                   End Sub
            walk(Nodes)
            Return l
        End Function
        Public Property FocusedNode As TreeListNode
            Get
                Return If(view.SelectedNode Is Nothing, Nothing, CType(view.SelectedNode.Tag, TreeListNode))
            End Get
            Set(value As TreeListNode)
                If view.SelectedNode IsNot Nothing Then view.SelectedNode.EndEdit(False)
                view.SelectedNode = If(value Is Nothing, Nothing, value.View)
            End Set
        End Property
        ''' <summary>Sets a node's text as the user's in-place edit does.</summary>
        Public Sub SetNodeText(node As TreeListNode, text As String)
            node.Row(TextField) = text
            node.View.Text = text
        End Sub
        Public Sub ExpandAll()
            view.ExpandAll()
        End Sub
        Public Sub CollapseAll()
            view.CollapseAll()
        End Sub
        ''' <summary>
        ''' Does nothing here, while DevExpress clears the filter conditions of all columns.
        ''' </summary>
        Public Sub ClearColumnsFilter()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Columns
    Public Class TreeListColumn
        Inherits Component
        Public Property Caption As String
        Public Property FieldName As String
        Public Property Name As String
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
    End Class
End Namespace

Namespace DevExpress.XtraTreeList.Nodes
    Public Class TreeListNodes
        Inherits List(Of TreeListNode)
    End Class
    Public Class TreeListNode
        Public ReadOnly Property Id As Integer
        Public Property ParentNode As TreeListNode
        Public ReadOnly Property Nodes As New TreeListNodes
        Public ReadOnly Property TreeList As TreeList
        Friend ReadOnly Row As DataRow
        Friend ReadOnly View As New TreeNode
        Friend Sub New(id As Integer, row As DataRow, owner As TreeList)
            Me.Id = id
            Me.Row = row
            TreeList = owner
        End Sub
        ''' <summary>The top node this node hangs under; a root node is its own.</summary>
        Public ReadOnly Property RootNode As TreeListNode
            Get
                Return If(ParentNode Is Nothing, Me, ParentNode.RootNode)
            End Get
        End Property
        Default Public ReadOnly Property Item(fieldName As String) As Object
            Get
                Return Row(fieldName)
            End Get
        End Property
        Public Property Expanded As Boolean
            Get
                Return View.IsExpanded
            End Get
            Set(value As Boolean)
                If value Then View.Expand() Else View.Collapse()
            End Set
        End Property
        Public Sub Expand(Optional all As Boolean = False)
            If all Then View.ExpandAll() Else View.Expand()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraMap
    Public Enum TextAlignment
        TopLeft
        Top
        TopRight
        Left
        Middle
        Right
        BottomLeft
        Bottom
        BottomRight
    End Enum
    Public Enum ElementState
        None
        Normal
        Highlighted
        Selected
        All
        Never
    End Enum

    Public Class GeoPoint
        Public Property Latitude As Double
        Public Property Longitude As Double
        Public Sub New()
        End Sub
        Public Sub New(latitude As Double, longitude As Double)
            Me.Latitude = latitude
            Me.Longitude = longitude
        End Sub
    End Class

    Public Class MapItem
    End Class
    Public Class MapPushpin
        Inherits MapItem
        Public Property Location As GeoPoint
        Public Property Text As String = ""
        Public Property TextColor As Color = Color.Black
        Public Property Font As Font
        Public Property TextAlignment As TextAlignment
        Public Property TextOrigin As Point
        Public Property ToolTipPattern As String
        Public Property BackgroundDrawingMode As ElementState
        Public Property UseAnimation As Boolean
    End Class
    Public Class MapItemStorage
        Public ReadOnly Property Items As New List(Of MapItem)
    End Class

    Public Class LayerBase
        Inherits Component
        Friend Map As MapControl
    End Class
    Public Class VectorItemsLayer
        Inherits LayerBase
        Private _data As MapItemStorage
        Public Property Data As MapItemStorage
            Get
                Return _data
            End Get
            Set(value As MapItemStorage)
                _data = value
                If Map IsNot Nothing Then Map.Invalidate()
            End Set
        End Property
    End Class
    Public Class ImageLayer
        Inherits LayerBase
        Public Property DataProvider As OpenStreetMapDataProvider
    End Class

    Public Class MapWebRequestEventArgs
        Inherits EventArgs
        Public Property UserAgent As String
        Public Property Referer As String
        Public ReadOnly Property Uri As Uri
        Public Sub New(uri As Uri)
            Me.Uri = uri
        End Sub
    End Class
    Public Delegate Sub MapWebRequestEventHandler(sender As Object, e As MapWebRequestEventArgs)
    ''' <summary>Holds the tile address template; there is no tile server here, so no request is made.</summary>
    Public Class OpenStreetMapDataProvider
        Inherits Component
        Public Property TileUriTemplate As String
        ''' <summary>
        ''' Never raised in this stub, whereas DevExpress raises it before each tile request so a
        ''' handler can set UserAgent and Referer.
        ''' </summary>
        Public Event WebRequest As MapWebRequestEventHandler
    End Class

    ''' <summary>
    ''' None of these options is read, and no navigation panel is drawn here, unlike DevExpress.
    ''' </summary>
    Public Class NavigationPanelOptions
        Public Property ShowCoordinates As Boolean = True
        Public Property ShowKilometersScale As Boolean = True
        Public Property ShowMilesScale As Boolean = True
    End Class
    Public Class MapLayers
        Inherits ObjectModel.Collection(Of LayerBase)
        Private ReadOnly owner As MapControl
        Friend Sub New(owner As MapControl)
            Me.owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As LayerBase)
            item.Map = owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>Draws the pushpins of its vector layers in Web Mercator around CenterPoint at ZoomLevel.</summary>
    Public Class MapControl
        Inherits Control
        Implements ISupportInitialize
        Private _center As New GeoPoint
        Private _zoom As Double = 1
        Public ReadOnly Property Layers As MapLayers
        Public ReadOnly Property NavigationPanelOptions As New NavigationPanelOptions
        Public Sub New()
            Layers = New MapLayers(Me)
            DoubleBuffered = True
            BackColor = Color.FromArgb(170, 211, 223)
        End Sub
        Public Property CenterPoint As GeoPoint
            Get
                Return _center
            End Get
            Set(value As GeoPoint)
                _center = value
                Invalidate()
            End Set
        End Property
        Public Property ZoomLevel As Double
            Get
                Return _zoom
            End Get
            Set(value As Double)
                _zoom = value
                Invalidate()
            End Set
        End Property
        ''' <summary>The point on the control where a place shows.</summary>
        Public Function GeoToScreenPoint(p As GeoPoint) As PointF
            Dim world = 256 * Math.Pow(2, _zoom)
            Dim project = Function(g As GeoPoint) As PointF
                              Dim lat = Math.Max(-85.0511, Math.Min(85.0511, g.Latitude)) * Math.PI / 180
                              Dim x = (g.Longitude + 180) / 360 * world
                              Dim y = (1 - Math.Log(Math.Tan(lat) + 1 / Math.Cos(lat)) / Math.PI) / 2 * world
                              Return New PointF(CSng(x), CSng(y))
                          End Function
            Dim c = project(_center)
            Dim q = project(p)
            Return New PointF(q.X - c.X + Width / 2.0F, q.Y - c.Y + Height / 2.0F)
        End Function
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each layer In Layers.OfType(Of VectorItemsLayer)()
                If layer.Data Is Nothing Then Continue For
                For Each pin In layer.Data.Items.OfType(Of MapPushpin)()
                    If pin.Location Is Nothing Then Continue For
                    Dim s = GeoToScreenPoint(pin.Location)
                    ' Each pin is drawn as a red dot with its text centered on it and shifted by
                    ' TextOrigin. TextAlignment, ToolTipPattern and BackgroundDrawingMode are
                    ' ignored, while DevExpress draws the pushpin image and places the text by
                    ' TextAlignment.
                    e.Graphics.FillEllipse(Brushes.Red, s.X - 5, s.Y - 5, 10, 10)
                    Dim f = If(pin.Font, Font)
                    Dim size = e.Graphics.MeasureString(pin.Text, f)
                    Using b As New SolidBrush(pin.TextColor)
                        e.Graphics.DrawString(pin.Text, f, b, s.X + pin.TextOrigin.X - size.Width / 2, s.Y + pin.TextOrigin.Y - size.Height / 2)
                    End Using
                Next
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
