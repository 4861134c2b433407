' Stand-in for the DevExpress controls: bars, ribbon and docking (DevExpress.XtraBars).
' Bar and ribbon items show as tool strip buttons; a click raises ItemClick as the real items do.
Imports System.ComponentModel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars
    ''' <summary>
    ''' Imitates the DevExpress bars, ribbon and docking with plain Windows Forms controls. Each
    ''' BarItem hands out tool strip items that follow its caption, enabled state and visibility. A
    ''' BarManager's EndInit builds every bar into a ToolStrip and places it in a dock control, and
    ''' the ribbon flattens all its pages into one strip. Unlike DevExpress, nothing here lets the
    ''' user customize bars at run time, float bars, or drag bars and panels.
    ''' </summary>
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum
    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum
    <Flags> Public Enum BarLinkUserDefines
        None = 0
        Caption = 1
        PaintStyle = 2
        Width = 4
    End Enum
    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class BarItemLink
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
    End Class
    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>A command. Each place that shows it holds a tool strip item that follows its state.</summary>
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visibility As BarItemVisibility
        Protected ReadOnly Views As New List(Of ToolStripItem)
        Public Property Id As Integer
        Public Property Name As String
        Public Property Alignment As BarItemLinkAlignment
        Public Property VisibleInSearchMenu As Boolean = True
        Public Property ItemShortcut As BarShortcut
        Public Property SuperTip As SuperToolTip
        Public Property Tag As Object
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                For Each v In Views
                    If Not TypeOf v Is ToolStripControlHost Then v.Text = value
                Next
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                For Each v In Views
                    v.Enabled = value
                Next
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                _visibility = value
                For Each v In Views
                    v.Visible = IsShown
                Next
            End Set
        End Property
        Friend ReadOnly Property IsShown As Boolean
            Get
                Return _visibility = BarItemVisibility.Always OrElse _visibility = BarItemVisibility.OnlyInRuntime
            End Get
        End Property

        ''' <summary>Clicks the item the way a user does: nothing happens while it is disabled or hidden.</summary>
        Public Sub PerformClick()
            If _enabled AndAlso IsShown Then OnItemClick()
        End Sub
        Protected Overridable Sub OnItemClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me, New BarItemLink(Me)))
        End Sub

        ''' <summary>Makes a tool strip item that shows this item; the bar or ribbon places it.</summary>
        Friend Overridable Function CreateView() As ToolStripItem
            Dim b As New ToolStripButton(_caption)
            AddHandler b.Click, Sub() PerformClick()
            Return Track(b)
        End Function
        Protected Function Track(v As ToolStripItem) As ToolStripItem
            v.Name = Name
            v.Enabled = _enabled
            v.Visible = IsShown
            If Alignment = BarItemLinkAlignment.Right Then v.Alignment = ToolStripItemAlignment.Right
            If ItemShortcut IsNot Nothing AndAlso ItemShortcut.Key <> Keys.None Then v.ToolTipText = _caption & " (" & ItemShortcut.Key.ToString() & ")"
            Views.Add(v)
            Return v
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class SkinDropDownButtonItem
        Inherits BarItem
        Friend Overrides Function CreateView() As ToolStripItem
            Return Track(New ToolStripLabel(""))
        End Function
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public Property AllowDrawArrow As DefaultBoolean
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Friend Overrides Function CreateView() As ToolStripItem
            Dim d As New ToolStripDropDownButton(Caption)
            For Each l In LinksPersistInfo
                If l.Item IsNot Nothing Then d.DropDownItems.Add(l.Item.CreateView())
            Next
            AddHandler d.Click, Sub() PerformClick()
            Return Track(d)
        End Function
    End Class

    ''' <summary>An editor on a bar; a combo box when its Edit is a combo box repository item, else a text box.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private _value As Object
        Public Property Edit As XtraEditors.Repository.RepositoryItem
        Public Property EditWidth As Integer = 120
        Public Event EditValueChanged As EventHandler
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Object.Equals(value, _value) Then Return
                _value = value
                For Each v In Views
                    Dim t As String = If(value Is Nothing, "", value.ToString())
                    If v.Text <> t Then v.Text = t
                Next
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Friend Overrides Function CreateView() As ToolStripItem
            Dim host As ToolStripControlHost
            Dim combo = TryCast(Edit, XtraEditors.Repository.RepositoryItemComboBox)
            If combo IsNot Nothing Then
                Dim c As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                c.Items.AddRange(combo.Items.ToArray())
                AddHandler c.SelectedIndexChanged, Sub() EditValue = c.SelectedItem
                host = c
            Else
                Dim t As New ToolStripTextBox
                AddHandler t.TextChanged, Sub() EditValue = If(t.Text = "", Nothing, t.Text)
                host = t
            End If
            host.Width = EditWidth
            host.Text = If(_value Is Nothing, "", _value.ToString())
            host.ToolTipText = Caption
            Return Track(host)
        End Function
    End Class

    Public Class LinkPersistInfo
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Width As Integer
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem, Optional beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        ''' <summary>
        ''' This overload keeps only the item in this stub, while the DevExpress one also stores the
        ''' user-defined settings and paint style on the link.
        ''' </summary>
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub
        ''' <summary>
        ''' Caption, visible and paint style given here are dropped in this stub, so a link-level
        ''' caption or a hidden link has no effect; DevExpress keeps them on the link.
        ''' </summary>
        Public Sub New(userDefines As BarLinkUserDefines, item As BarItem, caption As String, beginGroup As Boolean, visible As Boolean, mostRecentlyUsed As Boolean, width As Integer, keyTip As Object, paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.BeginGroup = beginGroup
            Me.Width = width
        End Sub
    End Class
    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
        Public Overloads Sub Add(item As BarItem, Optional beginGroup As Boolean = False)
            Add(New LinkPersistInfo(item, beginGroup))
        End Sub
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableCustomization As Boolean
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MinHeight As Integer
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property FloatLocation As Point
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public Property Text As String
        Public Property Visible As Boolean = True
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        ''' <summary>
        ''' Every option here is stored but never read by the stub, so a bar is always one unwrapped
        ''' strip; DevExpress lays bars out by these options, for example wrapping items with
        ''' MultiLine or giving a bar its whole row with UseWholeRow.
        ''' </summary>
        Public ReadOnly Property OptionsBar As New BarOptions
        ''' <summary>The tool strip that shows the bar, once its manager has built it.</summary>
        Public ReadOnly Property Strip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = System.Windows.Forms.DockStyle.Top}

        Friend Sub Build()
            Strip.Items.Clear()
            For Each l In LinksPersistInfo
                If l.Item Is Nothing Then Continue For
                If l.BeginGroup AndAlso Strip.Items.Count > 0 Then Strip.Items.Add(New ToolStripSeparator)
                Strip.Items.Add(l.Item.CreateView())
            Next
        End Sub
    End Class

    ''' <summary>The area a bar docks into; it takes the height of the bars placed in it.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
        Friend Sub Place(strip As ToolStrip)
            Controls.Add(strip)
            strip.BringToFront()
            Height = Controls.Cast(Of Control).Sum(Function(c) c.Height)
        End Sub
    End Class
    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    Public Class BarItems
        Inherits List(Of BarItem)
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private _form As Control
        Public Property DockManager As Docking.DockManager
        Public Property MainMenu As Bar
        Public Property MaxItemId As Integer
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property RepositoryItems As New List(Of XtraEditors.Repository.RepositoryItem)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                Dim f = TryCast(value, Form)
                If f IsNot Nothing Then
                    f.KeyPreview = True
                    AddHandler f.KeyDown, AddressOf FormKeyDown
                End If
            End Set
        End Property
        Private Sub FormKeyDown(sender As Object, e As KeyEventArgs)
            RunShortcut(Items, e)
        End Sub
        Friend Shared Sub RunShortcut(items As IEnumerable(Of BarItem), e As KeyEventArgs)
            For Each it In items
                If it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.Key = e.KeyData AndAlso it.Enabled AndAlso it.IsShown Then
                    e.Handled = True
                    it.PerformClick()
                    Exit For
                End If
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ''' <summary>Builds each bar's tool strip and places it in its dock control.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each b In Bars
                b.Build()
                Dim target As BarDockControl = b.StandaloneBarDockControl
                If target Is Nothing Then
                    ' Only top and bottom docking exist here: a bar set to Left, Right or Float
                    ' lands in the top dock control, while DevExpress docks it on that side or
                    ' floats it. DockRow, DockCol and FloatLocation are ignored as well.
                    Dim want = If(b.DockStyle = BarDockStyle.Bottom, DockStyle.Bottom, DockStyle.Top)
                    target = DockControls.FirstOrDefault(Function(d) d.Dock = want AndAlso Not TypeOf d Is StandaloneBarDockControl)
                End If
                If target IsNot Nothing AndAlso b.Visible Then target.Place(b.Strip)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonCaptionAlignment
        [Default]
        Left
        Center
    End Enum
    Public Enum RibbonControlColorScheme
        [Default]
        Blue
    End Enum
    Public Enum RibbonControlStyle
        [Default]
        Office2019
    End Enum
    Public Enum ShowPageHeadersMode
        [Default]
        Show
        Hide
    End Enum
    Public Enum RibbonPageGroupAlignment
        [Default]
        Near
        Far
    End Enum

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm
        Public Property Ribbon As RibbonControl
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public Property Alignment As RibbonPageGroupAlignment
        Public Property CaptionButtonVisible As DefaultBoolean
        Public ReadOnly Property ItemLinks As New LinksInfo
    End Class
    Public Class RibbonPage
        Inherits Component
        Public Property Name As String
        Public Property Text As String
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class
    Public Class RibbonToolbar
        Public Property ShowCustomizeItem As Boolean
    End Class

    ''' <summary>The ribbon, shown as one tool strip: the groups of every page, side by side.</summary>
    Public Class RibbonControl
        Inherits ToolStrip
        Implements ISupportInitialize
        Public Property ColorScheme As RibbonControlColorScheme
        Public Property MaxItemId As Integer
        Public Property RibbonCaptionAlignment As RibbonCaptionAlignment
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowApplicationButton As DefaultBoolean
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowToolbarCustomizeItem As Boolean
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem With {.Visibility = BarItemVisibility.Never}
        Public Shadows ReadOnly Property Items As New BarItems
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property Toolbar As New RibbonToolbar
        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            Dock = DockStyle.Top
            GripStyle = ToolStripGripStyle.Hidden
        End Sub
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            Dim f = TryCast(FindForm(), Form)
            If f IsNot Nothing Then
                f.KeyPreview = True
                AddHandler f.KeyDown, Sub(s, k) BarManager.RunShortcut(Items, k)
            End If
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            AutoSize = True
            MyBase.Items.Clear()
            ' The groups of every page go into the one strip, split by separators and with no page
            ' headers. DevExpress shows one page at a time under its page tabs, so
            ' ShowPageHeadersMode and the other look settings above have no effect here.
            For Each p In Pages
                For Each g In p.Groups
                    If MyBase.Items.Count > 0 Then MyBase.Items.Add(New ToolStripSeparator)
                    For Each l In g.ItemLinks
                        If l.BeginGroup Then MyBase.Items.Add(New ToolStripSeparator)
                        MyBase.Items.Add(l.Item.CreateView())
                    Next
                Next
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010
    Public Enum ButtonStyle
        [Default]
        PushButton
        CheckButton
    End Enum
    Public Class BaseButtonEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As XtraEditors.ButtonPanel.IBaseButton
        Public Sub New(button As XtraEditors.ButtonPanel.IBaseButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub BaseButtonEventHandler(sender As Object, e As BaseButtonEventArgs)
End Namespace

Namespace DevExpress.XtraBars.Docking
    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum
    ''' <summary>
    ''' These are stored only: panel captions in this stub are painted text with no close or
    ''' maximize buttons, whereas DevExpress shows those buttons when these settings are true.
    ''' </summary>
    Public Class DockingOptions
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
    End Class

    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Form As Control
        Public Property MenuManager As Object
        Public ReadOnly Property DockingOptions As New DockingOptions
        Public ReadOnly Property RootPanels As New List(Of DockPanel)
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ''' <summary>
        ''' Empty in this stub, so panels are laid out only by Windows Forms docking and their own
        ''' OnLayout, with no floating, auto-hide or drag docking, all of which the DevExpress
        ''' DockManager offers.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Holds the controls of a dock panel.</summary>
    Public Class ControlContainer
        Inherits Panel
        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    ''' <summary>
    ''' A docked panel with its caption on top. Panels inside a panel share its height, or, when it
    ''' is Tabbed, show one at a time under a row of tab buttons.
    ''' </summary>
    Public Class DockPanel
        Inherits Panel
        Private _dock As DockingStyle
        Private _active As DockPanel
        Private ReadOnly tabs As New FlowLayoutPanel With {.Height = 24, .Dock = DockStyle.None, .WrapContents = False}
        Public Property ID As Guid
        Public Property FloatVertical As Boolean
        Public Property OriginalSize As Size
        Public Property Tabbed As Boolean
        Public Sub New()
            Controls.Add(tabs)
            tabs.Visible = False
        End Sub
        Public Shadows Property Dock As DockingStyle
            Get
                Return _dock
            End Get
            Set(value As DockingStyle)
                _dock = value
                MyBase.Dock = If(TypeOf Parent Is DockPanel, DockStyle.None, ToDock(value))
            End Set
        End Property
        Private Shared Function ToDock(d As DockingStyle) As DockStyle
            Select Case d
                Case DockingStyle.Top : Return DockStyle.Top
                Case DockingStyle.Bottom : Return DockStyle.Bottom
                Case DockingStyle.Left : Return DockStyle.Left
                Case DockingStyle.Right : Return DockStyle.Right
                Case DockingStyle.Fill : Return DockStyle.Fill
            End Select
            ' Float gives no docking at all, so a floating panel stays inside its parent at its
            ' own bounds; in DevExpress it becomes a separate floating window.
            Return DockStyle.None
        End Function
        Public Property ActiveChild As DockPanel
            Get
                Return If(_active, Panels.FirstOrDefault())
            End Get
            Set(value As DockPanel)
                _active = value
                PerformLayout()
            End Set
        End Property
        Private ReadOnly Property Panels As List(Of DockPanel)
            Get
                Return Controls.OfType(Of DockPanel).Reverse().ToList()
            End Get
        End Property
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, DockPanel)
            If p IsNot Nothing Then
                CType(p, Panel).Dock = DockStyle.None
                Dim b As New Button With {.Text = p.Text, .AutoSize = True, .FlatStyle = FlatStyle.Flat}
                AddHandler b.Click, Sub() ActiveChild = p
                AddHandler p.TextChanged, Sub() b.Text = p.Text
                tabs.Controls.Add(b)
            End If
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
        Private ReadOnly Property IsLeaf As Boolean
            Get
                Return Panels.Count = 0
            End Get
        End Property
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            Dim ps = Panels
            Padding = New Padding(0, If(IsLeaf, 20, 0), 0, 0)
            tabs.Visible = Tabbed AndAlso ps.Count > 0
            If ps.Count > 0 Then
                Dim top As Integer = 0
                If Tabbed Then
                    tabs.SetBounds(0, 0, Width, 24)
                    top = 24
                    For Each p In ps
                        p.Visible = p Is ActiveChild
                        p.SetBounds(0, top, Width, Height - top)
                    Next
                Else
                    Dim h As Integer = Height \ ps.Count
                    For i = 0 To ps.Count - 1
                        ps(i).Visible = True
                        ps(i).SetBounds(0, i * h, Width, If(i = ps.Count - 1, Height - i * h, h))
                    Next
                End If
            End If
            MyBase.OnLayout(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If IsLeaf Then
                e.Graphics.FillRectangle(SystemBrushes.ControlDark, 0, 0, Width, 20)
                TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, 3), SystemColors.ControlLightLight)
            End If
        End Sub
    End Class
End Namespace
