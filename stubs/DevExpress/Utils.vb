' Stand-in for the DevExpress controls: the shared pieces (DevExpress.Utils, Data, LookAndFeel).
' Plain holders for what the designer sets; nothing here draws by itself.
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum ToolTipAnchor
        [Default]
        BarItemLink
        [Object]
        Cursor
    End Enum
    Public Enum AnchorAlignment
        [Default]
        Left
        Right
        Top
        Bottom
    End Enum
    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType
        ''' <summary>The value as text, through FormatString when one is set.</summary>
        Public Function Format(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Try
                    Return If(FormatString.Contains("{"), String.Format(FormatString, value), CType(value, IFormattable).ToString(FormatString, Nothing))
                Catch ex As FormatException
                End Try
            End If
            Return value.ToString()
        End Function
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseBorderColor As Boolean
    End Class
    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
    End Class
    Public Class AppearanceObject
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
    End Class
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property Alignment As ContentAlignment
    End Class

    Public Class BaseToolTipItem
    End Class
    Public Class ToolTipItem
        Inherits BaseToolTipItem
        Public Property Text As String
        Public Property AllowHtmlText As DefaultBoolean
        Public ReadOnly Property ImageOptions As New ImageOptions
    End Class
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
    End Class
End Namespace

Namespace DevExpress.Utils.Svg
    ''' <summary>A vector image; the stand-in keeps its bytes and draws nothing.</summary>
    Public Class SvgImage
        Public ReadOnly Property Data As Byte()
        Public Sub New(stream As IO.Stream)
            Using ms As New IO.MemoryStream
                stream.CopyTo(ms)
                Data = ms.ToArray()
            End Using
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum
End Namespace

Namespace DevExpress.Data.Mask
    Public Class NumericMaskManager
    End Class
    Public Class RegExpMaskManager
    End Class
    Public Class SimpleMaskManager
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    ''' <summary>Skin colours, given fixed values.</summary>
    Public Class DXSkinColors
        ''' <summary>
        ''' These colours stay the same in this stub, unlike DevExpress, where they come from the
        ''' active skin and change with it.
        ''' </summary>
        Public Class FillColors
            Public Shared ReadOnly Property Success As Color = Color.FromArgb(76, 175, 80)
        End Class
        Public Class ForeColors
            Public Shared ReadOnly Property ControlText As Color = SystemColors.ControlText
            Public Shared ReadOnly Property Critical As Color = Color.FromArgb(229, 57, 53)
            Public Shared ReadOnly Property DisabledText As Color = SystemColors.GrayText
            Public Shared ReadOnly Property Information As Color = Color.FromArgb(30, 136, 229)
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(3, 155, 229)
        End Class
    End Class
End Namespace
