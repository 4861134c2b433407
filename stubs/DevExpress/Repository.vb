' Stand-in for the DevExpress controls: repository items (DevExpress.XtraEditors.Repository),
' the settings of an editor, shared by a standalone editor and by the cells of a grid column.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    Public Class MaskSettings
        Private ReadOnly values As New Dictionary(Of String, Object)
        ''' <summary>
        ''' Set only stores the value, and nothing reads it back, so no input mask takes effect in
        ''' this stub, unlike DevExpress, where these settings shape what the editor accepts and
        ''' shows.
        ''' </summary>
        Public Sub [Set](name As String, value As Object)
            values(name) = value
        End Sub
    End Class

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _readOnly As Boolean
        Friend Owner As TextEdit
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public Property Tag As Object
        Public Property NullText As String = ""
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                Changed()
            End Set
        End Property
        Protected Sub Changed()
            If Owner IsNot Nothing Then Owner.PropertiesChanged()
        End Sub
        ''' <summary>
        ''' BeginInit and EndInit are empty here, so setters that call Changed notify Owner at once
        ''' even during designer initialization, unlike DevExpress, which holds change notifications
        ''' until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ''' <summary>The text a grid cell with this editor shows for a value.</summary>
        Public Overridable Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString()
        End Function
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property MaskSettings As New MaskSettings
        Public Property BeepOnError As Boolean
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property TextEditStyle As TextEditStyles
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                Changed()
            End Set
        End Property
        Public Overrides Function GetDisplayText(value As Object) As String
            Return DisplayFormat.Format(value)
        End Function
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property ButtonsStyle As BorderStyles
        Public Event ButtonClick As ButtonPressedEventHandler
        ''' <summary>Raises ButtonClick; a grid raises it for a button pressed in one of its cells.</summary>
        Public Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class ComboBoxItemCollection
        Inherits List(Of Object)
        Public Shadows Sub AddRange(items As Object())
            MyBase.AddRange(items)
        End Sub
    End Class
    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    ''' <summary>The rows of DataSource, with the value and text each stands for.</summary>
    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemPopupBase
        Private _source As Object
        Private _value As String = ""
        Private _display As String = ""
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property SearchMode As SearchMode
        Public Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                Changed()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _value
            End Get
            Set(value As String)
                _value = If(value, "")
                Changed()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _display
            End Get
            Set(value As String)
                _display = If(value, "")
                Changed()
            End Set
        End Property

        Friend ReadOnly Property Rows As List(Of Object)
            Get
                Dim src = _source
                If TypeOf src Is DataTable Then src = CType(src, DataTable).DefaultView
                If TypeOf src Is IListSource Then src = CType(src, IListSource).GetList()
                Dim l As New List(Of Object)
                If TypeOf src Is IEnumerable Then l.AddRange(CType(src, IEnumerable).Cast(Of Object)())
                Return l
            End Get
        End Property
        Friend Shared Function Field(row As Object, name As String) As Object
            Dim drv = TryCast(row, DataRowView)
            If drv IsNot Nothing Then Return If(drv.Row.Table.Columns.Contains(name), drv(name), Nothing)
            Dim p = TypeDescriptor.GetProperties(row).Find(name, True)
            Return If(p Is Nothing, Nothing, p.GetValue(row))
        End Function
        Friend Function ValueOf(row As Object) As Object
            Return If(_value = "", row, Field(row, _value))
        End Function
        Friend Function FindRow(value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            For Each r In Rows
                Dim v = ValueOf(r)
                If v IsNot Nothing AndAlso (Object.Equals(v, value) OrElse v.ToString().Trim() = value.ToString().Trim()) Then Return r
            Next
            Return Nothing
        End Function
        Public Overrides Function GetDisplayText(value As Object) As String
            Dim r = FindRow(value)
            If r Is Nothing Then Return ""
            Dim v = Field(r, If(_display = "", _value, _display))
            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
        End Function
        Friend Function RowText(row As Object) As String
            Dim shown = Columns.Where(Function(c) c.Visible).Select(Function(c) Field(row, c.FieldName)).ToList()
            If shown.Count = 0 Then shown.Add(Field(row, If(_display = "", _value, _display)))
            Return String.Join("  |  ", shown.Select(Function(v) If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())))
        End Function
    End Class

    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Public Property Caption As String
        Public ReadOnly Property CheckBoxOptions As New CheckBoxOptions
        Public Property ContentAlignment As HorzAlignment
        Public Property GlyphAlignment As HorzAlignment
        Public Property GlyphVerticalAlignment As VertAlignment
        Public Property NullStyle As StyleIndeterminate
    End Class
    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit
        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"
        Public Property AutoWidth As Boolean
        ''' <summary>A grid cell shows the switch's text for its state.</summary>
        Public Overrides Function GetDisplayText(value As Object) As String
            Return If(TypeOf value Is Boolean, If(CBool(value), OnText, OffText), MyBase.GetDisplayText(value))
        End Function
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureSizeMode
        Public Property ShowMenu As Boolean = True
        Public Property AllowZoom As DefaultBoolean
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
    End Class
End Namespace
