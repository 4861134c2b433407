' Stand-in for the DevExpress controls: the grid (DevExpress.XtraGrid).
' GridControl shows its MainView: a GridView is a DataGridView over the DataView of the bound
' table, a TileView a panel of tiles. A row handle is the row's index in that DataView.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Class GridLevelNode
        Public Property LevelTemplate As BaseView
        Public Property RelationName As String
        Public ReadOnly Property Nodes As New List(Of GridLevelNode)
    End Class

    Public Class GridSummaryItem
        Public Property SummaryType As Data.SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
    End Class
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As Data.SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

    Public Class GridControl
        Inherits Panel
        Implements ISupportInitialize
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Private _source As Object
        Private _main As BaseView
        Public Property MenuManager As Object
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property LevelTree As New GridLevelNode
        Public ReadOnly Property RepositoryItems As New List(Of RepositoryItem)

        Public Property MainView As BaseView
            Get
                Return _main
            End Get
            Set(value As BaseView)
                _main = value
                Controls.Clear()
                If value IsNot Nothing Then
                    value.GridControl = Me
                    Controls.Add(value.ViewControl)
                End If
            End Set
        End Property
        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                If _main IsNot Nothing Then _main.DataChanged()
            End Set
        End Property
        ''' <summary>Raises DoubleClick through the same handlers as a user's double-click on a row.</summary>
        Public Sub PerformDoubleClick()
            OnDoubleClick(EventArgs.Empty)
        End Sub
        ''' <summary>Raises KeyDown through the same handlers as a key the user presses in the grid (e.g. Keys.Enter).</summary>
        Public Function PerformKeyDown(keyData As Keys) As KeyEventArgs
            Dim e As New KeyEventArgs(keyData)
            OnKeyDown(e)
            Return e
        End Function
        Friend Sub RaiseDoubleClick(e As EventArgs)
            OnDoubleClick(e)
        End Sub
        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            OnKeyDown(e)
        End Sub
        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, whereas DevExpress's GridControl uses
        ''' this pair to hold back initialization and updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        ''' <summary>
        ''' AllowFocus is only stored here: a cell of a column that sets it to False can still take
        ''' focus, unlike in DevExpress, where such a column is skipped when focus moves.
        ''' </summary>
        Public Property AllowFocus As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property ShowInCustomizationForm As Boolean = True
    End Class
    Public Class OptionsColumnFilter
        ''' <summary>
        ''' AllowFilter is ignored: the auto filter row gets a box for every visible column, whereas
        ''' DevExpress shows no filter editor for a column with AllowFilter False.
        ''' </summary>
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumn
        Inherits Component
        Private _visibleIndex As Integer = -1
        Friend View As ColumnView
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Name As String
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        ''' <summary>
        ''' Summary items are only kept in this list; no footer or summary value is ever computed or
        ''' drawn, unlike in DevExpress, where they show in the view footer when ShowFooter is on.
        ''' </summary>
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)
        ''' <summary>
        ''' AppearanceCell and AppearanceHeader are only stored; cell and header colours here come
        ''' from the RowStyle and RowCellStyle events alone, whereas DevExpress applies these
        ''' appearances when painting.
        ''' </summary>
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value
                If View IsNot Nothing Then View.ColumnsChanged()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value = Visible Then Return
                VisibleIndex = If(value, If(View Is Nothing, 0, View.VisibleColumns.Select(Function(c) c.VisibleIndex + 1).DefaultIfEmpty(0).Max()), -1)
            End Set
        End Property
        ''' <summary>The text a cell of this column shows for a value.</summary>
        Friend Function DisplayText(value As Object) As String
            If ColumnEdit IsNot Nothing AndAlso Not TypeOf ColumnEdit Is RepositoryItemTextEdit OrElse TypeOf ColumnEdit Is RepositoryItemLookUpEdit Then Return ColumnEdit.GetDisplayText(value)
            If DisplayFormat.FormatString <> "" Then Return DisplayFormat.Format(value)
            Dim t = TryCast(ColumnEdit, RepositoryItemTextEdit)
            If t IsNot Nothing AndAlso t.DisplayFormat.FormatString <> "" Then Return t.DisplayFormat.Format(value)
            Return If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
        End Function
    End Class
    Public Class TileViewColumn
        Inherits GridColumn
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Private ReadOnly view As ColumnView
        Friend Sub New(view As ColumnView)
            Me.view = view
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = view
            MyBase.InsertItem(index, item)
        End Sub
        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
            view.ColumnsChanged()
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Sub New(rowHandle As Integer, column As GridColumn, value As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Value = value
        End Sub
    End Class
    Public Delegate Sub CellValueChangedEventHandler(sender As Object, e As CellValueChangedEventArgs)

    Public Class FocusedRowObjectChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedRowHandle As Integer
        Public ReadOnly Property Row As Object
        Public Sub New(rowHandle As Integer, row As Object)
            FocusedRowHandle = rowHandle
            Me.Row = row
        End Sub
    End Class
    Public Delegate Sub FocusedRowObjectChangedEventHandler(sender As Object, e As FocusedRowObjectChangedEventArgs)

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public ReadOnly Property ListSourceRowIndex As Integer
        Public Property DisplayText As String
        Public Sub New(column As GridColumn, value As Object, displayText As String, listSourceRowIndex As Integer)
            Me.Column = column
            Me.Value = value
            Me.DisplayText = displayText
            Me.ListSourceRowIndex = listSourceRowIndex
        End Sub
    End Class
    Public Delegate Sub CustomColumnDisplayTextEventHandler(sender As Object, e As CustomColumnDisplayTextEventArgs)

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Property GridControl As GridControl
        ''' <summary>The control that shows the view inside its GridControl.</summary>
        Friend Overridable ReadOnly Property ViewControl As Control
            Get
                Return New Panel
            End Get
        End Property
        Friend Overridable Sub DataChanged()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Rows of the bound DataTable, addressed by row handle, with the focused row.</summary>
    Public Class ColumnView
        Inherits BaseView
        Protected focused As Integer = GridControl.InvalidRowHandle
        Private lastRow As DataRow
        Public ReadOnly Property Columns As GridColumnCollection
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event FocusedRowObjectChanged As FocusedRowObjectChangedEventHandler
        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Friend ReadOnly Property Rows As DataView
            Get
                Dim src = If(GridControl Is Nothing, Nothing, GridControl.DataSource)
                If TypeOf src Is IListSource Then src = CType(src, IListSource).GetList()
                Return Filtered(TryCast(src, DataView))
            End Get
        End Property
        ''' <summary>The rows of the bound view that the view's filter keeps.</summary>
        Protected Overridable Function Filtered(all As DataView) As DataView
            Return all
        End Function
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return If(Rows Is Nothing, 0, Rows.Count)
            End Get
        End Property
        ''' <summary>
        ''' DevExpress's RowCount also counts group rows and the new item row; this stub has
        ''' neither, so it always equals DataRowCount.
        ''' </summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return DataRowCount
            End Get
        End Property
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).ToList()
            End Get
        End Property
        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < DataRowCount
        End Function
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return If(IsValidRowHandle(rowHandle), Rows(rowHandle).Row, Nothing)
        End Function
        Public Function GetRow(rowHandle As Integer) As Object
            Return If(IsValidRowHandle(rowHandle), Rows(rowHandle), Nothing)
        End Function
        Private Function FieldOf(column As Object) As String
            Return If(TypeOf column Is GridColumn, CType(column, GridColumn).FieldName, CStr(column))
        End Function
        Private Function ColumnOf(fieldName As String) As GridColumn
            Return If(Columns(fieldName), New GridColumn With {.FieldName = fieldName})
        End Function
        ''' <summary>The cell's value (DBNull for an empty one); Nothing for a row or field that is not there.</summary>
        Public Function GetRowCellValue(rowHandle As Integer, column As Object) As Object
            Dim r = GetDataRow(rowHandle)
            Dim f = FieldOf(column)
            If r Is Nothing OrElse Not r.Table.Columns.Contains(f) Then Return Nothing
            Return r(f)
        End Function
        ''' <summary>Writes the cell and raises CellValueChanged, as an edit by the user does.</summary>
        Public Sub SetRowCellValue(rowHandle As Integer, column As Object, value As Object)
            Dim r = GetDataRow(rowHandle)
            Dim f = FieldOf(column)
            If r Is Nothing OrElse Not r.Table.Columns.Contains(f) Then Return
            r(f) = If(value Is Nothing, DBNull.Value, value)
            RaiseCellValueChanged(rowHandle, ColumnOf(f), value)
        End Sub
        Public Function GetFocusedRowCellValue(column As Object) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function
        Public Sub SetFocusedRowCellValue(column As Object, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub
        Friend Sub RaiseCellValueChanged(rowHandle As Integer, column As GridColumn, value As Object)
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, value))
            RefreshView()
        End Sub

        Public Overridable Property FocusedRowHandle As Integer
            Get
                Return focused
            End Get
            Set(value As Integer)
                If DataRowCount = 0 Then
                    value = GridControl.InvalidRowHandle
                ElseIf value <> GridControl.InvalidRowHandle Then
                    value = Math.Max(0, Math.Min(value, DataRowCount - 1))
                End If
                SetFocus(value)
                ShowFocus()
            End Set
        End Property
        ''' <summary>Records the focused row and raises FocusedRowObjectChanged when it is another row.</summary>
        Friend Sub SetFocus(rowHandle As Integer)
            focused = rowHandle
            Dim r = GetDataRow(rowHandle)
            If r IsNot lastRow Then
                lastRow = r
                RaiseEvent FocusedRowObjectChanged(Me, New FocusedRowObjectChangedEventArgs(rowHandle, GetRow(rowHandle)))
            End If
        End Sub
        Protected Overridable Sub ShowFocus()
        End Sub
        Protected Overridable Sub RefreshView()
        End Sub
        Friend Overridable Sub ColumnsChanged()
        End Sub

        Friend Overrides Sub DataChanged()
            lastRow = Nothing
            focused = GridControl.InvalidRowHandle
            RefreshView()
            FocusedRowHandle = 0
        End Sub

        ''' <summary>Appends a blank row to the bound table (a table of the view's columns when none is bound yet) and focuses it.</summary>
        Public Sub AddNewRow()
            ' Unlike DevExpress, whose AddNewRow focuses the new item row under its own special
            ' handle until the row is committed, this appends the DataRow to the table at once and
            ' focuses it under its ordinary data row handle.
            If Rows Is Nothing AndAlso GridControl IsNot Nothing Then
                Dim t As New DataTable
                For Each c In Columns
                    If c.FieldName <> "" AndAlso Not t.Columns.Contains(c.FieldName) Then t.Columns.Add(c.FieldName)
                Next
                GridControl.DataSource = t
            End If
            If Rows Is Nothing Then Return
            Dim r = Rows.Table.NewRow()
            Rows.Table.Rows.Add(r)
            RefreshView()
            For i = 0 To Rows.Count - 1
                If Rows(i).Row Is r Then FocusedRowHandle = i
            Next
        End Sub
        Public Sub DeleteRow(rowHandle As Integer)
            Dim r = GetDataRow(rowHandle)
            If r Is Nothing Then Return
            r.Delete()
            RefreshView()
            FocusedRowHandle = Math.Min(focused, DataRowCount - 1)
        End Sub
        Public Overridable Sub CloseEditor()
        End Sub
        ''' <summary>
        ''' Always True here, where DevExpress returns False when the row fails validation and is
        ''' not saved.
        ''' </summary>
        Public Overridable Function UpdateCurrentRow() As Boolean
            CloseEditor()
            Return True
        End Function
        Public Overridable Sub ClearColumnsFilter()
            ' This writes RowFilter on the bound DataView itself, so it also clears a filter the
            ' caller set on the data source; DevExpress's ClearColumnsFilter only clears the
            ' view's own column filter and leaves the data source alone.
            If Rows IsNot Nothing Then Rows.RowFilter = ""
        End Sub
        ''' <summary>
        ''' Empty in this stub; DevExpress clears the find panel's search text and shows all rows
        ''' again.
        ''' </summary>
        Public Sub ClearFindFilter()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GridBestFitMode
        [Default]
        Fast
        Full
    End Enum
    ''' <summary>
    ''' Of these options only ShowAutoFilterRow, ColumnAutoWidth and ShowIndicator change what the
    ''' stub shows; BestFitMode, ColumnHeaderAutoHeight, RowAutoHeight, ShowFooter, ShowGroupPanel
    ''' and ShowViewCaption are just stored, whereas in DevExpress each one changes the view's
    ''' layout.
    ''' </summary>
    Public Class GridOptionsView
        Private _filterRow As Boolean
        Friend Changed As Action
        Public Property BestFitMode As GridBestFitMode
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ColumnHeaderAutoHeight As DefaultBoolean
        Public Property RowAutoHeight As Boolean
        Public Property ShowAutoFilterRow As Boolean
            Get
                Return _filterRow
            End Get
            Set(value As Boolean)
                _filterRow = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property ShowFooter As Boolean
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
        Public Property ShowViewCaption As Boolean
    End Class
    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        ''' <summary>
        ''' OptionsBehavior.ReadOnly is never read here; only Editable and the column options block
        ''' editing, unlike DevExpress, where ReadOnly alone makes every cell read-only.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
    End Class
    Public Class GridOptionsMenu
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class
    Public Class GridOptionsNavigation
        ''' <summary>
        ''' Stored only: Enter here is passed on to the GridControl's KeyDown and then to the
        ''' DataGridView's own handling, so this flag does not make Enter move to the next column as
        ''' it does in DevExpress.
        ''' </summary>
        Public Property EnterMoveNextColumn As Boolean
    End Class
    Public Class GridViewAppearances
        ''' <summary>
        ''' None of these appearances is applied by the stub's painting, unlike DevExpress, which
        ''' uses them to draw the header panel, the row separators, the rows and the focused row.
        ''' </summary>
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property RowSeparator As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
    End Class

    Public Class RowCellStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property CellValue As Object
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New(rowHandle As Integer, column As GridColumn, cellValue As Object)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.CellValue = cellValue
        End Sub
    End Class
    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)
    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New(rowHandle As Integer)
            Me.RowHandle = rowHandle
        End Sub
    End Class
    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    Public Class IndicatorObjectInfoArgs
        Public Property IsRowIndicator As Boolean = True
        Public Property DisplayText As String = ""
    End Class
    Public Class RowIndicatorCustomDrawEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Info As New IndicatorObjectInfoArgs
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Bounds As Rectangle
        Public Property Handled As Boolean
        Public Sub New(rowHandle As Integer, graphics As Graphics, bounds As Rectangle)
            Me.RowHandle = rowHandle
            Me.Graphics = graphics
            Me.Bounds = bounds
        End Sub
    End Class
    Public Delegate Sub RowIndicatorCustomDrawEventHandler(sender As Object, e As RowIndicatorCustomDrawEventArgs)

    ''' <summary>The DataGridView of a GridView: Enter reaches the GridControl's KeyDown before the grid moves on.</summary>
    Friend Class GridHost
        Inherits DataGridView
        Friend View As GridView
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If (keyData And Keys.KeyCode) = Keys.Enter AndAlso Not IsCurrentCellInEditMode AndAlso View.GridControl IsNot Nothing Then
                Dim e As New KeyEventArgs(keyData)
                View.GridControl.RaiseKeyDown(e)
                If e.Handled Then Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If Parent IsNot Nothing Then Parent.Controls.Add(View.FilterRow)
        End Sub
    End Class

    ''' <summary>Rows and columns in a DataGridView, with the cell events of the grid view.</summary>
    Public Class GridView
        Inherits ColumnView
        Private ReadOnly grid As New GridHost With {.Dock = DockStyle.Fill, .AutoGenerateColumns = False, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.CellSelect, .MultiSelect = False,
            .BackgroundColor = SystemColors.Window, .RowHeadersWidth = 30}
        Private syncing As Boolean
        Private Const ButtonWidth As Integer = 18
        ''' <summary>The auto filter row: a box over each visible column, above the grid.</summary>
        Friend ReadOnly FilterRow As New Panel With {.Dock = DockStyle.Top, .Height = 22, .Visible = False}
        Private ReadOnly filters As New Dictionary(Of GridColumn, String)
        Private filteredRows As DataView
        Private Shared ReadOnly RowPredicate As Reflection.PropertyInfo = GetType(DataView).GetProperty("RowPredicate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Public Property ColumnPanelRowHeight As Integer
        Public Property CustomizationFormBounds As Rectangle
        Public Property IndicatorWidth As Integer = -1
        Public Property LevelIndent As Integer
        Public Property PreviewIndent As Integer
        Public Property RowHeight As Integer
        Public Property ViewCaption As String
        Public Property ViewCaptionHeight As Integer
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event CustomDrawRowIndicator As RowIndicatorCustomDrawEventHandler

        Public Sub New()
            grid.View = Me
            AddHandler grid.CellFormatting, AddressOf FormatCell
            AddHandler grid.CellPainting, AddressOf PaintCell
            AddHandler grid.CellMouseClick, AddressOf CellClick
            AddHandler grid.EditingControlShowing, AddressOf ShowEditor
            AddHandler grid.CellBeginEdit, Sub(s, e) e.Cancel = Not CanEdit(ColumnAt(e.ColumnIndex))
            AddHandler grid.CellValueChanged, AddressOf GridCellValueChanged
            AddHandler grid.CurrentCellDirtyStateChanged, Sub() If TypeOf grid.CurrentCell Is DataGridViewCheckBoxCell Then grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            AddHandler grid.CurrentCellChanged, Sub() If Not syncing AndAlso grid.CurrentCell IsNot Nothing Then SetFocus(grid.CurrentCell.RowIndex)
            AddHandler grid.RowPostPaint, AddressOf PaintIndicator
            AddHandler grid.DataError, Sub(s, e) e.ThrowException = False
            AddHandler grid.DoubleClick, Sub(s, e) If GridControl IsNot Nothing Then GridControl.RaiseDoubleClick(e)
            AddHandler grid.KeyDown, Sub(s, e) If GridControl IsNot Nothing Then GridControl.RaiseKeyDown(e)
            AddHandler grid.ColumnWidthChanged, AddressOf PlaceFilterBoxes
            AddHandler grid.Scroll, AddressOf PlaceFilterBoxes
            AddHandler grid.SizeChanged, AddressOf PlaceFilterBoxes
            OptionsView.Changed = AddressOf ShowFilterRow
        End Sub
        Friend Overrides ReadOnly Property ViewControl As Control
            Get
                Return grid
            End Get
        End Property
        Private Function ColumnAt(index As Integer) As GridColumn
            Return If(index >= 0 AndAlso index < grid.Columns.Count, TryCast(grid.Columns(index).Tag, GridColumn), Nothing)
        End Function
        Private Function CanEdit(c As GridColumn) As Boolean
            Return c IsNot Nothing AndAlso OptionsBehavior.Editable AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly AndAlso Not TypeOf c.ColumnEdit Is RepositoryItemLookUpEdit
        End Function

        Public Overrides Sub EndInit()
            ColumnsChanged()
        End Sub
        ''' <summary>Rebuilds the DataGridView's columns from the visible columns and binds it to the rows.</summary>
        Friend Overrides Sub ColumnsChanged()
            syncing = True
            Try
                grid.DataSource = Nothing
                grid.Columns.Clear()
                Dim table = If(Rows Is Nothing, Nothing, Rows.Table)
                For Each c In VisibleColumns
                    Dim dc As DataGridViewColumn
                    Dim isBool = table IsNot Nothing AndAlso table.Columns.Contains(c.FieldName) AndAlso table.Columns(c.FieldName).DataType Is GetType(Boolean)
                    If TypeOf c.ColumnEdit Is RepositoryItemCheckEdit AndAlso Not TypeOf c.ColumnEdit Is RepositoryItemToggleSwitch AndAlso isBool Then
                        dc = New DataGridViewCheckBoxColumn
                    ElseIf TypeOf c.ColumnEdit Is RepositoryItemPictureEdit Then
                        dc = New DataGridViewImageColumn With {.ImageLayout = DataGridViewImageCellLayout.Zoom}
                    Else
                        dc = New DataGridViewTextBoxColumn
                    End If
                    dc.Name = c.FieldName
                    dc.HeaderText = c.Caption
                    dc.Width = Math.Max(20, c.Width)
                    dc.Tag = c
                    dc.ReadOnly = Not CanEdit(c)
                    If table IsNot Nothing AndAlso table.Columns.Contains(c.FieldName) Then dc.DataPropertyName = c.FieldName
                    grid.Columns.Add(dc)
                Next
                grid.RowHeadersVisible = OptionsView.ShowIndicator
                If IndicatorWidth > 0 Then grid.RowHeadersWidth = IndicatorWidth
                grid.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                grid.DataSource = Rows
            Finally
                syncing = False
            End Try
            ShowFilterRow()
            ShowFocus()
        End Sub

        ''' <summary>Shows the filter row when asked, with a box for each visible column.</summary>
        Private Sub ShowFilterRow()
            FilterRow.Visible = OptionsView.ShowAutoFilterRow
            Dim cols = VisibleColumns
            If Not FilterRow.Controls.Cast(Of Control).Select(Function(b) b.Tag).SequenceEqual(cols) Then
                FilterRow.Controls.Clear()
                For Each c In cols
                    Dim column = c, text = ""
                    filters.TryGetValue(c, text)
                    Dim box As New TextBox With {.Tag = c, .Name = c.FieldName, .Text = text}
                    AddHandler box.TextChanged, Sub() Filter(column, box.Text)
                    FilterRow.Controls.Add(box)
                Next
            End If
            PlaceFilterBoxes()
        End Sub
        Private Sub PlaceFilterBoxes()
            If syncing OrElse Not OptionsView.ShowAutoFilterRow Then Return
            For i = 0 To Math.Min(FilterRow.Controls.Count, grid.Columns.Count) - 1
                Dim r = grid.GetColumnDisplayRectangle(i, False)
                FilterRow.Controls(i).SetBounds(r.X, 0, r.Width, FilterRow.Height)
            Next
        End Sub
        ''' <summary>Keeps the rows whose cell in the column shows the text; an empty text keeps all.</summary>
        Private Sub Filter(column As GridColumn, text As String)
            filters(column) = text
            filteredRows = Nothing
            DataChanged()
        End Sub
        Protected Overrides Function Filtered(all As DataView) As DataView
            If all Is Nothing OrElse filters.Values.All(Function(t) t = "") Then Return all
            If filteredRows Is Nothing OrElse filteredRows.Table IsNot all.Table Then
                Dim active = filters.Where(Function(f) f.Value <> "").ToList()
                filteredRows = New DataView(all.Table, all.RowFilter, all.Sort, all.RowStateFilter)
                ' A DataView filters by a predicate through its RowPredicate, which LINQ's AsDataView sets (Mono has no AsDataView).
                RowPredicate.SetValue(filteredRows, New Predicate(Of DataRow)(Function(r) active.All(Function(f) CellText(f.Key,
                    If(r.Table.Columns.Contains(f.Key.FieldName), r(f.Key.FieldName), Nothing), r.Table.Rows.IndexOf(r)).IndexOf(f.Value, StringComparison.CurrentCultureIgnoreCase) >= 0)))
            End If
            Return filteredRows
        End Function
        Public Overrides Sub ClearColumnsFilter()
            filters.Clear()
            filteredRows = Nothing
            For Each box As Control In FilterRow.Controls
                box.Text = ""
            Next
            MyBase.ClearColumnsFilter()
        End Sub
        ''' <summary>Shows the rows again; an open cell editor shows its cell's value as it is now.</summary>
        Protected Overrides Sub RefreshView()
            If grid.DataSource IsNot Rows Then ColumnsChanged() : Return
            If grid.IsCurrentCellInEditMode Then grid.RefreshEdit()
            grid.Invalidate()
        End Sub
        Protected Overrides Sub ShowFocus()
            If Not IsValidRowHandle(focused) OrElse focused >= grid.Rows.Count OrElse grid.Columns.Count = 0 Then Return
            syncing = True
            Try
                Dim col = If(grid.CurrentCell Is Nothing, 0, grid.CurrentCell.ColumnIndex)
                grid.CurrentCell = grid.Rows(focused).Cells(col)
            Catch ex As InvalidOperationException
            Finally
                syncing = False
            End Try
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                Return If(grid.CurrentCell Is Nothing, VisibleColumns.FirstOrDefault(), ColumnAt(grid.CurrentCell.ColumnIndex))
            End Get
            Set(value As GridColumn)
                Dim i = VisibleColumns.IndexOf(value)
                If i >= 0 AndAlso IsValidRowHandle(focused) AndAlso focused < grid.Rows.Count Then grid.CurrentCell = grid.Rows(focused).Cells(i)
            End Set
        End Property
        Public Overrides Sub CloseEditor()
            grid.EndEdit()
        End Sub
        ''' <summary>
        ''' Always True here: it ends the DataGridView edit and the DataRowView's edit, while
        ''' DevExpress runs row validation first and returns False if the row is rejected.
        ''' </summary>
        Public Overrides Function UpdateCurrentRow() As Boolean
            grid.EndEdit()
            Dim r = GetRow(focused)
            If TypeOf r Is DataRowView Then CType(r, DataRowView).EndEdit()
            Return True
        End Function
        Public Sub BestFitColumns()
            grid.AutoResizeColumns()
        End Sub
        Public Sub Focus()
            grid.Focus()
        End Sub
        ''' <summary>Opens a small window listing the columns, each with a check box that shows or hides it.</summary>
        Public Sub ShowCustomization()
            ' DevExpress's customization form lists the hidden columns to drag back onto the
            ' header; this stub opens a checked list of all columns that allow it, and ticking or
            ' unticking an item sets that column's Visible.
            Dim cols = Columns.Where(Function(c) c.OptionsColumn.ShowInCustomizationForm).ToList()
            Dim list As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            For Each c In cols
                list.Items.Add(If(c.Caption = "", c.FieldName, c.Caption), c.Visible)
            Next
            AddHandler list.ItemCheck, Sub(s, e) cols(e.Index).Visible = (e.NewValue = CheckState.Checked)
            Dim f As New Form With {.Text = "Customization", .Size = New Size(220, 320), .FormBorderStyle = FormBorderStyle.SizableToolWindow, .ShowInTaskbar = False}
            f.Controls.Add(list)
            f.Show(grid.FindForm())
        End Sub

        ''' <summary>Presses button number buttonIndex of the column's editor in the row's cell, as a user's click there does.</summary>
        Public Sub PerformCellButtonClick(rowHandle As Integer, column As GridColumn, Optional buttonIndex As Integer = 0)
            FocusedRowHandle = rowHandle
            FocusedColumn = column
            Dim be = TryCast(column.ColumnEdit, RepositoryItemButtonEdit)
            If be Is Nothing Then Return
            Dim b = be.Buttons(buttonIndex)
            If b.Index = 0 AndAlso TypeOf be Is RepositoryItemPopupBase Then
                PickPopup(rowHandle, column)
            Else
                be.RaiseButtonClick(Me, New ButtonPressedEventArgs(b))
            End If
        End Sub
        Private Sub PickPopup(rowHandle As Integer, column As GridColumn)
            Dim l As New ListBox With {.Height = 150, .Width = 220}
            Dim lk = TryCast(column.ColumnEdit, RepositoryItemLookUpEdit)
            Dim values As New List(Of Object)
            If lk IsNot Nothing Then
                For Each r In lk.Rows
                    values.Add(lk.ValueOf(r))
                    l.Items.Add(lk.RowText(r))
                Next
            Else
                values.AddRange(CType(column.ColumnEdit, RepositoryItemComboBox).Items)
                l.Items.AddRange(values.ToArray())
            End If
            Dim d As New ToolStripDropDown
            d.Items.Add(New ToolStripControlHost(l) With {.AutoSize = False, .Size = l.Size})
            AddHandler l.Click, Sub()
                                    d.Close()
                                    If l.SelectedIndex >= 0 Then SetRowCellValue(rowHandle, column, values(l.SelectedIndex))
                                End Sub
            Dim cell = grid.GetCellDisplayRectangle(VisibleColumns.IndexOf(column), rowHandle, False)
            d.Show(grid, New Point(cell.Left, cell.Bottom))
        End Sub

        Private Sub GridCellValueChanged(sender As Object, e As DataGridViewCellEventArgs)
            If syncing OrElse e.RowIndex < 0 Then Return
            Dim c = ColumnAt(e.ColumnIndex)
            If c IsNot Nothing Then RaiseCellValueChanged(e.RowIndex, c, grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
        End Sub

        Private Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim c = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 Then Return
            Dim value = GetRowCellValue(e.RowIndex, c.FieldName)
            If TypeOf grid.Columns(e.ColumnIndex) Is DataGridViewTextBoxColumn Then
                e.Value = CellText(c, value, e.RowIndex)
                e.FormattingApplied = True
            End If
            Dim rs As New RowStyleEventArgs(e.RowIndex)
            RaiseEvent RowStyle(Me, rs)
            Dim cs As New RowCellStyleEventArgs(e.RowIndex, c, value)
            RaiseEvent RowCellStyle(Me, cs)
            For Each a In {rs.Appearance, cs.Appearance}
                If Not a.BackColor.IsEmpty Then e.CellStyle.BackColor = a.BackColor
                If Not a.ForeColor.IsEmpty Then e.CellStyle.ForeColor = a.ForeColor
                If a.Font IsNot Nothing Then e.CellStyle.Font = a.Font
            Next
        End Sub

        ''' <summary>The text a cell shows: the column's text for the value, as CustomColumnDisplayText leaves it.</summary>
        Private Function CellText(c As GridColumn, value As Object, listSourceRowIndex As Integer) As String
            Dim a As New CustomColumnDisplayTextEventArgs(c, value, c.DisplayText(value), listSourceRowIndex)
            RaiseEvent CustomColumnDisplayText(Me, a)
            Return a.DisplayText
        End Function

        Private Function ButtonsOf(columnIndex As Integer) As List(Of EditorButton)
            Dim c = ColumnAt(columnIndex)
            Dim be = If(c Is Nothing, Nothing, TryCast(c.ColumnEdit, RepositoryItemButtonEdit))
            Return If(be Is Nothing, New List(Of EditorButton), be.Buttons.Where(Function(b) b.Visible).ToList())
        End Function
        Private Sub PaintCell(sender As Object, e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim bs = ButtonsOf(e.ColumnIndex)
            If bs.Count = 0 Then Return
            e.Paint(e.CellBounds, DataGridViewPaintParts.All)
            For i = 0 To bs.Count - 1
                Dim r As New Rectangle(e.CellBounds.Right - (bs.Count - i) * ButtonWidth, e.CellBounds.Top + 1, ButtonWidth - 1, e.CellBounds.Height - 3)
                ButtonRenderer.DrawButton(e.Graphics, r, bs(i).DisplayCaption, grid.Font, False, VisualStyles.PushButtonState.Normal)
            Next
            e.Handled = True
        End Sub
        Private Sub CellClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim bs = ButtonsOf(e.ColumnIndex)
            Dim w = grid.Columns(e.ColumnIndex).Width
            Dim k = bs.Count - 1 - (w - 1 - e.X) \ ButtonWidth
            If bs.Count > 0 AndAlso k >= 0 AndAlso k < bs.Count Then PerformCellButtonClick(e.RowIndex, ColumnAt(e.ColumnIndex), bs(k).Index)
        End Sub
        ''' <summary>An open cell editor leaves the cell's buttons uncovered, so they can still be pressed.</summary>
        Private Sub ShowEditor(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim c = grid.CurrentCell, n = ButtonsOf(c.ColumnIndex).Count
            If n > 0 Then grid.BeginInvoke(Sub() e.Control.Width = Math.Max(0, grid.GetCellDisplayRectangle(c.ColumnIndex, c.RowIndex, False).Right - n * ButtonWidth - e.Control.Left))
        End Sub
        Private Sub PaintIndicator(sender As Object, e As DataGridViewRowPostPaintEventArgs)
            ' Handled is never read and nothing is painted before the event: the stub lets
            ' DataGridView draw its row header and afterwards writes Info.DisplayText over it,
            ' whereas in DevExpress setting Handled stops the default indicator from being drawn.
            If Not grid.RowHeadersVisible Then Return
            Dim bounds As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, grid.RowHeadersWidth, e.RowBounds.Height)
            Dim a As New RowIndicatorCustomDrawEventArgs(e.RowIndex, e.Graphics, bounds)
            RaiseEvent CustomDrawRowIndicator(Me, a)
            If a.Info.DisplayText <> "" Then TextRenderer.DrawText(e.Graphics, a.Info.DisplayText, grid.Font, bounds, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Tile
    Public Enum TileViewLayoutMode
        [Default]
        List
        Kanban
    End Enum
    Public Class TileViewItemAppearances
        Public ReadOnly Property Normal As New AppearanceObject
    End Class
    Public Class TileViewElementImageOptions
        Public Property ImageAlignment As XtraEditors.TileItemContentAlignment
        Public Property ImageScaleMode As XtraEditors.TileItemImageScaleMode
    End Class
    ''' <summary>
    ''' Of an element, PaintTile uses only Column, ColumnIndex, RowIndex, Text, Appearance.Normal's
    ''' font and colour, and whether the value is an image; TextAlignment, AnchorAlignment,
    ''' AnchorElementIndex, the stretch flags and ImageOptions are ignored, unlike in DevExpress,
    ''' where they position and size the element.
    ''' </summary>
    Public Class TileViewItemElement
        Public Property Column As GridColumn
        Public Property ColumnIndex As Integer
        Public Property RowIndex As Integer
        Public Property Text As String = ""
        Public Property TextAlignment As XtraEditors.TileItemContentAlignment
        Public Property AnchorAlignment As AnchorAlignment
        Public Property AnchorElementIndex As Integer = -1
        Public Property StretchHorizontal As Boolean
        Public Property StretchVertical As Boolean
        Public ReadOnly Property Appearance As New TileViewItemAppearances
        Public ReadOnly Property ImageOptions As New TileViewElementImageOptions
    End Class
    Public Class TileViewOptions
        Public Property ItemSize As Size = New Size(250, 100)
        Public Property ItemPadding As Padding
        ''' <summary>
        ''' LayoutMode, RowCount, ItemPadding and VerticalContentAlignment are only stored; the stub
        ''' always stacks tiles of ItemSize in one top-down column, unlike DevExpress, where these
        ''' options arrange the tiles.
        ''' </summary>
        Public Property LayoutMode As TileViewLayoutMode
        Public Property RowCount As Integer
        Public Property VerticalContentAlignment As VertAlignment
    End Class
    Public Class TileViewAppearances
        Public ReadOnly Property ItemFocused As New AppearanceObject
    End Class

    ''' <summary>Each row is a tile: images at the left, the elements' texts in their template rows.</summary>
    Public Class TileView
        Inherits ColumnView
        Private ReadOnly panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = SystemColors.Window}
        Public ReadOnly Property TileColumns As New List(Of XtraEditors.TableLayout.TableColumnDefinition)
        Public ReadOnly Property TileRows As New List(Of XtraEditors.TableLayout.TableRowDefinition)
        ''' <summary>
        ''' TileSpans is never read here, so an element never spans more than one template cell,
        ''' unlike in DevExpress.
        ''' </summary>
        Public ReadOnly Property TileSpans As New List(Of XtraEditors.TableLayout.TableSpan)
        Public ReadOnly Property TileTemplate As New List(Of TileViewItemElement)
        Public ReadOnly Property OptionsTiles As New TileViewOptions
        Public ReadOnly Property Appearance As New TileViewAppearances
        Friend Overrides ReadOnly Property ViewControl As Control
            Get
                Return panel
            End Get
        End Property
        Protected Overrides Sub RefreshView()
            panel.SuspendLayout()
            panel.Controls.Clear()
            For i = 0 To DataRowCount - 1
                Dim handle = i
                Dim t As New Panel With {.Size = OptionsTiles.ItemSize, .Margin = New Padding(4), .BorderStyle = BorderStyle.FixedSingle}
                AddHandler t.Paint, Sub(s, e) PaintTile(handle, e.Graphics, t.ClientRectangle)
                AddHandler t.Click, Sub() FocusedRowHandle = handle
                AddHandler t.DoubleClick, Sub(s, e)
                                              FocusedRowHandle = handle
                                              If GridControl IsNot Nothing Then GridControl.RaiseDoubleClick(e)
                                          End Sub
                panel.Controls.Add(t)
            Next
            panel.ResumeLayout()
        End Sub
        Protected Overrides Sub ShowFocus()
            For Each c As Control In panel.Controls
                c.Invalidate()
            Next
        End Sub
        Private Sub PaintTile(handle As Integer, g As Graphics, bounds As Rectangle)
            If handle = focused Then
                g.Clear(If(Appearance.ItemFocused.BackColor.IsEmpty, SystemColors.Highlight, Appearance.ItemFocused.BackColor))
            End If
            Dim colX As New List(Of Integer) From {0}
            For Each c In TileColumns
                colX.Add(colX.Last() + CInt(c.Length.Value))
            Next
            Dim rowY As New List(Of Integer) From {0}
            For Each r In TileRows
                rowY.Add(rowY.Last() + CInt(r.Length.Value))
            Next
            For Each el In TileTemplate
                Dim value = If(el.Column Is Nothing, Nothing, GetRowCellValue(handle, el.Column.FieldName))
                Dim x = colX(Math.Min(el.ColumnIndex, colX.Count - 1)) + 2
                Dim y = rowY(Math.Min(el.RowIndex, rowY.Count - 1)) + 2
                Dim img = TryCast(value, Image)
                If img Is Nothing AndAlso TypeOf value Is Byte() Then
                    Try
                        img = Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
                    Catch ex As ArgumentException
                    End Try
                End If
                If img IsNot Nothing Then
                    Dim w = If(colX.Count > 1, colX(1) - 4, bounds.Height - 4)
                    g.DrawImage(img, New Rectangle(x, 2, w, bounds.Height - 4))
                Else
                    Dim text = If(el.Column Is Nothing, el.Text, el.Column.DisplayText(value))
                    Dim fnt = If(el.Appearance.Normal.Font, SystemFonts.DefaultFont)
                    Dim fore = If(handle = focused AndAlso Not Appearance.ItemFocused.ForeColor.IsEmpty, Appearance.ItemFocused.ForeColor,
                                  If(el.Appearance.Normal.ForeColor.IsEmpty, SystemColors.ControlText, el.Appearance.Normal.ForeColor))
                    TextRenderer.DrawText(g, text, fnt, New Point(x, y), fore)
                End If
            Next
        End Sub
    End Class
End Namespace
