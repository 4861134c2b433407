' Stand-in for the DevExpress controls: forms, containers and editors (DevExpress.XtraEditors).
' Editors are a text box with their buttons beside it; EditValue and Text follow the real editors.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    ''' <summary>
    ''' Imitates the DevExpress forms, containers and editors with standard Windows Forms controls.
    ''' TextEdit and its subclasses keep EditValue beside an inner TextBox and convert between the
    ''' two through Coerce, ParseText and FormatValue. Much of what DevExpress draws is left out:
    ''' skins, most appearance settings, button images and glyphs, and many layout options are
    ''' stored without effect.
    ''' </summary>
    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum
    Public Enum ImageAlignToText
        None
        LeftCenter
        BottomCenter
    End Enum
    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        MiddleLeft
        MiddleCenter
        BottomLeft
        BottomCenter
    End Enum
    Public Enum TileItemImageScaleMode
        [Default]
        Squeeze
        ZoomInside
    End Enum

    Public Class FormIconOptions
        Public Property Image As Image
        Public Property SvgImage As Svg.SvgImage
    End Class

    Public Class XtraForm
        Inherits Form
        ''' <summary>
        ''' IconOptions and FormBorderEffect are stored but never applied in this stub; the
        ''' DevExpress form takes its title-bar icon from IconOptions and draws the chosen border
        ''' effect.
        ''' </summary>
        Public ReadOnly Property IconOptions As New FormIconOptions
        Public Property FormBorderEffect As FormBorderEffect
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public Class LabelControl
        Inherits Label
        Public Property ImageAlignToText As ImageAlignToText
        Public ReadOnly Property ImageOptions As New ImageOptions
        Public Sub New()
            AutoSize = True
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Inherits ImageOptions
        Public Property ImageToTextAlignment As ImageAlignToText
    End Class
    Public Class SimpleButton
        Inherits Button
        Public Shadows ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property SuperTip As SuperToolTip
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' Only BackColor is taken from Appearance, and only once when the handle is created;
            ' DevExpress applies the other appearance settings too and follows later changes.
            If Appearance.Options.UseBackColor Then BackColor = Appearance.BackColor
        End Sub
    End Class

    ''' <summary>A panel with a border style of its own and what the designer sets on it.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        ''' <summary>
        ''' Stored only: this stub draws no border for any value, while the DevExpress panel draws
        ''' its border in this style.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles
        Public Property AllowTouchScroll As Boolean
        Public Property InvertTouchScroll As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel with a caption row; its header buttons raise CustomButtonClick.</summary>
    Public Class GroupControl
        Inherits PanelControl
        Private _showCaption As Boolean = True
        Private ReadOnly header As New FlowLayoutPanel With {.FlowDirection = FlowDirection.RightToLeft, .Height = 22, .WrapContents = False, .BackColor = SystemColors.ControlLight}
        Public ReadOnly Property CaptionImageOptions As New ImageOptions
        Public Property CustomHeaderButtonsLocation As GroupElementLocation
        Public ReadOnly Property CustomHeaderButtons As New HeaderButtons(Me)
        Public Event CustomButtonClick As XtraBars.Docking2010.BaseButtonEventHandler
        Public Sub New()
            Padding = New Padding(2, 23, 2, 2)
            Controls.Add(header)
        End Sub
        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(value As Boolean)
                _showCaption = value
                header.Visible = value
                Padding = New Padding(2, If(value, 23, 2), 2, 2)
            End Set
        End Property
        ''' <summary>Presses header button number index, as a user's click does.</summary>
        Public Sub PerformButtonClick(index As Integer)
            RaiseEvent CustomButtonClick(Me, New XtraBars.Docking2010.BaseButtonEventArgs(CustomHeaderButtons(index)))
        End Sub
        Friend Sub AddHeaderButton(b As ButtonPanel.IBaseButton)
            Dim i As Integer = CustomHeaderButtons.Count - 1
            ' Properties.Enabled is not applied, so a disabled header button still raises
            ' CustomButtonClick in this stub; DevExpress ignores clicks on disabled buttons.
            Dim c As New Button With {.Text = b.Properties.Caption, .AutoSize = True, .Height = 20, .Margin = New Padding(1), .FlatStyle = FlatStyle.Flat}
            AddHandler c.Click, Sub() PerformButtonClick(i)
            header.Controls.Add(c)
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            ' The header always fills the right half of the caption row, whatever
            ' CustomHeaderButtonsLocation says, whereas DevExpress places the buttons by that
            ' setting.
            header.SetBounds(Width \ 2, 1, Width \ 2 - 2, 22)
            MyBase.OnLayout(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _showCaption Then
                e.Graphics.FillRectangle(SystemBrushes.ControlLight, 0, 0, Width, 22)
                TextRenderer.DrawText(e.Graphics, Text, Font, New Point(4, 4), SystemColors.ControlText)
            End If
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, Width - 1, Height - 1)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class
    Public Class HeaderButtons
        Inherits List(Of ButtonPanel.IBaseButton)
        Private ReadOnly owner As GroupControl
        Friend Sub New(owner As GroupControl)
            Me.owner = owner
        End Sub
        ''' <summary>
        ''' Only buttons added through AddRange get a clickable header button here. Add or Insert
        ''' only extends the list, while in DevExpress any button added to the collection is shown.
        ''' </summary>
        Public Shadows Sub AddRange(buttons As IEnumerable(Of ButtonPanel.IBaseButton))
            For Each b In buttons
                Add(b)
                owner.AddHeaderButton(b)
            Next
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    ''' <summary>Two panels side by side (Horizontal) or one over the other, Panel1 SplitterPosition wide.</summary>
    Public Class SplitContainerControl
        Inherits PanelControl
        Private _horizontal As Boolean = True
        Private _pos As Integer = 100
        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            Controls.Add(Panel1)
            Controls.Add(Panel2)
        End Sub
        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(value As Boolean)
                _horizontal = value
                PerformLayout()
            End Set
        End Property
        Public Property SplitterPosition As Integer
            Get
                Return _pos
            End Get
            Set(value As Integer)
                _pos = value
                PerformLayout()
            End Set
        End Property
        ''' <summary>
        ''' There is no splitter the user can drag: SplitterPosition changes only from code, and the
        ''' 5-pixel gap between the panels is empty. DevExpress lets the user drag the splitter.
        ''' </summary>
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            If _horizontal Then
                Panel1.SetBounds(0, 0, _pos, Height)
                Panel2.SetBounds(_pos + 5, 0, Math.Max(0, Width - _pos - 5), Height)
            Else
                Panel1.SetBounds(0, 0, Width, _pos)
                Panel2.SetBounds(0, _pos + 5, Width, Math.Max(0, Height - _pos - 5))
            End If
            MyBase.OnLayout(e)
        End Sub
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    ''' <summary>
    ''' The text editor: a text box inside the control. EditValue is Nothing while the text is
    ''' empty; a value the code assigns is kept and shown as text.
    ''' </summary>
    Public Class TextEdit
        Inherits Control
        Protected ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill, .BorderStyle = BorderStyle.FixedSingle}
        Protected ReadOnly Props As RepositoryItemTextEdit
        Private _value As Object
        Private _setting As Boolean
        Public Property EnterMoveNextControl As Boolean
        Public Property MenuManager As Object
        Public Property ToolTip As String
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Props = CreateProperties()
            Props.Owner = Me
            Controls.Add(Box)
            Height = 20
            AddHandler Box.TextChanged, AddressOf BoxTextChanged
            AddHandler Box.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler Box.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler Box.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler Box.DoubleClick, Sub(s, e) OnDoubleClick(e)
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return Props
            End Get
        End Property

        ''' <summary>Applies MaxLength and ReadOnly; the repository item calls it when they change.</summary>
        Friend Overridable Sub PropertiesChanged()
            ' A MaxLength of 0 gives the TextBox limit of 32767 characters here, whereas
            ' DevExpress treats 0 as no limit.
            Box.MaxLength = If(Props.MaxLength > 0, Props.MaxLength, 32767)
            Box.ReadOnly = Props.ReadOnly OrElse Not TextEditable
            Box.BackColor = If(Props.ReadOnly, SystemColors.Control, SystemColors.Window)
            Dim t = FormatValue(_value)
            If _value IsNot Nothing AndAlso Box.Text <> t Then SetBoxText(t)
        End Sub
        Protected Overridable ReadOnly Property TextEditable As Boolean
            Get
                Return True
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = If(value, "")
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If IsDBNull(value) Then value = Nothing
                value = Coerce(value)
                Dim changed = Not Object.Equals(value, _value)
                _value = value
                SetBoxText(FormatValue(value))
                If changed Then OnEditValueChanged()
            End Set
        End Property
        Private Sub SetBoxText(t As String)
            _setting = True
            Try
                Box.Text = t
            Finally
                _setting = False
            End Try
        End Sub
        Private Sub BoxTextChanged(sender As Object, e As EventArgs)
            OnTextChanged(e)
            If _setting Then Return
            Dim v = ParseText(Box.Text)
            If Not Object.Equals(v, _value) Then
                _value = v
                OnEditValueChanged()
            End If
        End Sub
        Protected Overridable Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>The value a typed text stands for.</summary>
        Protected Overridable Function ParseText(text As String) As Object
            Return If(text = "", Nothing, text)
        End Function
        ''' <summary>The value as it is kept when the code assigns it.</summary>
        Protected Overridable Function Coerce(value As Object) As Object
            Return value
        End Function
        ''' <summary>The text shown for a value.</summary>
        Protected Overridable Function FormatValue(value As Object) As String
            If value Is Nothing Then Return ""
            If TypeOf value Is String Then Return CStr(value)
            Return Props.DisplayFormat.Format(value)
        End Function

        Public Shadows Function Focus() As Boolean
            Return Box.Focus()
        End Function
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso Parent IsNot Nothing Then
                Parent.SelectNextControl(Me, True, True, True, True)
            End If
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            PropertiesChanged()
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Box.Multiline = True
            Box.ScrollBars = ScrollBars.Vertical
            Box.AcceptsReturn = True
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(Props, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ''' <summary>A text editor with buttons; a button's click raises ButtonClick with its index.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly strip As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty}
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Sub New()
            Controls.Add(strip)
            Box.BringToFront()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(Props, RepositoryItemButtonEdit)
            End Get
        End Property
        Friend Overrides Sub PropertiesChanged()
            MyBase.PropertiesChanged()
            strip.Controls.Clear()
            For Each b In Properties.Buttons
                If Not b.Visible Then Continue For
                Dim i = b.Index
                ' Buttons are flat, text-captioned buttons placed on the right. IsLeft,
                ' ImageOptions, ToolTip and Shortcut are not used, while DevExpress draws the
                ' glyph or image, puts IsLeft buttons on the left, shows the tooltip and presses
                ' the button on its shortcut.
                Dim c As New Button With {.Text = b.DisplayCaption, .Width = If(b.Width > 0, b.Width, 20), .Height = Height, .Margin = Padding.Empty, .FlatStyle = FlatStyle.Flat, .Enabled = b.Enabled, .TabStop = False}
                AddHandler c.Click, Sub() PerformClick(i)
                strip.Controls.Add(c)
            Next
        End Sub
        ''' <summary>Presses button number index as a user's click does: a drop-down button opens the list, any other raises ButtonClick.</summary>
        Public Sub PerformClick(index As Integer)
            Dim b = Properties.Buttons(index)
            If Not b.Enabled Then Return
            If IsDropDown(b) Then
                ShowPopup()
            Else
                OnButtonClick(New ButtonPressedEventArgs(b))
            End If
        End Sub
        Protected Overridable Function IsDropDown(b As EditorButton) As Boolean
            Return False
        End Function
        Public Overridable Sub ShowPopup()
        End Sub
        Protected Overridable Sub OnButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub
        ''' <summary>Shows a control under the editor until the user picks or clicks away.</summary>
        Protected Sub Popup(content As Control)
            Dim d As New ToolStripDropDown With {.Padding = Padding.Empty}
            content.Width = Math.Max(Width, content.Width)
            d.Items.Add(New ToolStripControlHost(content) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = content.Size})
            AddHandler content.Click, Sub() d.Close()
            d.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>The action button (index 0) opens the list, whatever its kind.</summary>
    Public Class PopupBaseEdit
        Inherits ButtonEdit
        Protected Overrides Function IsDropDown(b As EditorButton) As Boolean
            Return b.Index = 0
        End Function
    End Class

    Public Class ComboBoxEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemComboBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(Props, RepositoryItemComboBox)
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return Properties.Items.IndexOf(EditValue)
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value), Nothing)
            End Set
        End Property
        Public Overrides Sub ShowPopup()
            Dim l As New ListBox With {.Height = 120}
            l.Items.AddRange(Properties.Items.ToArray())
            AddHandler l.Click, Sub() SelectedIndex = l.SelectedIndex
            Popup(l)
        End Sub
    End Class

    ''' <summary>
    ''' Picks a row of Properties.DataSource: EditValue is the row's ValueMember, the text its
    ''' DisplayMember.
    ''' </summary>
    Public Class LookUpEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemLookUpEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return CType(Props, RepositoryItemLookUpEdit)
            End Get
        End Property
        Protected Overrides ReadOnly Property TextEditable As Boolean
            Get
                Return False
            End Get
        End Property
        Protected Overrides Function FormatValue(value As Object) As String
            Return Properties.GetDisplayText(value)
        End Function
        Protected Overrides Function ParseText(text As String) As Object
            Return EditValue
        End Function
        ''' <summary>A field of the row that EditValue picks; Nothing when no row matches.</summary>
        Public Function GetColumnValue(fieldName As String) As Object
            Dim r = Properties.FindRow(EditValue)
            Return If(r Is Nothing, Nothing, RepositoryItemLookUpEdit.Field(r, fieldName))
        End Function
        ''' <summary>The index of the picked row in the data source; setting it picks that row, as a click in the list does.</summary>
        Public Property ItemIndex As Integer
            Get
                Return Properties.Rows.IndexOf(Properties.FindRow(EditValue))
            End Get
            Set(value As Integer)
                EditValue = If(value < 0, Nothing, Properties.ValueOf(Properties.Rows(value)))
            End Set
        End Property
        Public Overrides Sub ShowPopup()
            Dim l As New ListBox With {.Height = 150}
            For Each r In Properties.Rows
                l.Items.Add(Properties.RowText(r))
            Next
            AddHandler l.Click, Sub() If l.SelectedIndex >= 0 Then ItemIndex = l.SelectedIndex
            Popup(l)
        End Sub
    End Class

    ''' <summary>EditValue is a Date; a string the code assigns is read as a date when it is one.</summary>
    Public Class DateEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemDateEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(Props, RepositoryItemDateEdit)
            End Get
        End Property
        Public Property DateTime As Date
            Get
                Return If(TypeOf EditValue Is Date, CDate(EditValue), Date.MinValue)
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        Protected Overrides Function Coerce(value As Object) As Object
            Dim d As Date
            If TypeOf value Is String AndAlso Date.TryParse(CStr(value), d) Then Return d
            Return value
        End Function
        Protected Overrides Function ParseText(text As String) As Object
            Dim d As Date
            If Date.TryParse(text, d) Then Return d
            Return If(text = "", Nothing, EditValue)
        End Function
        Protected Overrides Function FormatValue(value As Object) As String
            If TypeOf value Is Date AndAlso Props.DisplayFormat.FormatString = "" Then Return CDate(value).ToShortDateString()
            Return MyBase.FormatValue(value)
        End Function
        Public Overrides Sub ShowPopup()
            Dim c As New MonthCalendar With {.MaxSelectionCount = 1}
            If TypeOf EditValue Is Date Then c.SetDate(CDate(EditValue))
            AddHandler c.DateSelected, Sub(s, e) EditValue = e.Start.Date
            Popup(c)
        End Sub
    End Class

    ''' <summary>EditValue is a Date whose time of day counts; "HH:mm" strings are read as today at that time.</summary>
    Public Class TimeEdit
        Inherits ButtonEdit
        ''' <summary>
        ''' This stub gives TimeEdit no spin buttons, whereas the DevExpress editor has up and down
        ''' buttons that change the time.
        ''' </summary>
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTimeEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(Props, RepositoryItemTimeEdit)
            End Get
        End Property
        Private Shared Function ReadTime(s As String, ByRef d As Date) As Boolean
            Dim t As TimeSpan
            If TimeSpan.TryParse(s, t) AndAlso t.Days = 0 Then
                d = Date.Today.Add(t)
                Return True
            End If
            Return Date.TryParse(s, d)
        End Function
        Protected Overrides Function Coerce(value As Object) As Object
            Dim d As Date
            If TypeOf value Is TimeSpan Then Return Date.Today.Add(CType(value, TimeSpan))
            If TypeOf value Is String AndAlso ReadTime(CStr(value), d) Then Return d
            Return value
        End Function
        Protected Overrides Function ParseText(text As String) As Object
            Dim d As Date
            If ReadTime(text, d) Then Return d
            Return If(text = "", Nothing, EditValue)
        End Function
        Protected Overrides Function FormatValue(value As Object) As String
            If TypeOf value Is Date Then
                Dim f = Props.DisplayFormat.FormatString
                ' An empty format or "t" always gives 24-hour "HH:mm" here, whatever the culture.
                ' The standard .NET "t" format gives the culture's short time pattern, which in
                ' some cultures has an AM/PM marker.
                Return CDate(value).ToString(If(f = "" OrElse f = "t", "HH:mm", f))
            End If
            Return MyBase.FormatValue(value)
        End Function
    End Class

    ''' <summary>An on/off switch: IsOn, EditValue as Boolean, Toggled.</summary>
    Public Class ToggleSwitch
        Inherits Control
        Private ReadOnly box As New CheckBox With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Properties As New RepositoryItemToggleSwitch
        Public Property MenuManager As Object
        Public Event Toggled As EventHandler
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            Controls.Add(box)
            Height = 24
            AddHandler box.CheckedChanged, Sub()
                                               ShowText()
                                               RaiseEvent Toggled(Me, EventArgs.Empty)
                                               RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                                           End Sub
        End Sub
        Private Sub ShowText()
            box.Text = If(box.Checked, Properties.OnText, Properties.OffText)
        End Sub
        Public Property IsOn As Boolean
            Get
                Return box.Checked
            End Get
            Set(value As Boolean)
                box.Checked = value
            End Set
        End Property
        Public Property EditValue As Object
            Get
                Return box.Checked
            End Get
            Set(value As Object)
                box.Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property
        ''' <summary>Flips the switch as a user's click does.</summary>
        Public Sub Toggle()
            If Not Properties.ReadOnly Then IsOn = Not IsOn
        End Sub
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' Properties.ReadOnly reaches the check box only here, when the handle is created. If
            ' ReadOnly is turned on later, a user's click still flips the switch in this stub,
            ' while DevExpress blocks it at once.
            box.AutoCheck = Not Properties.ReadOnly
            ShowText()
        End Sub
    End Class

    ''' <summary>Shows EditValue, an Image or the bytes of one.</summary>
    Public Class PictureEdit
        Inherits PictureBox
        Private _value As Object
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        Public Property MenuManager As Object
        Public Event EditValueChanged As EventHandler
        Public Sub New()
            ' The picture is always zoomed, and Properties.SizeMode is never read in this stub,
            ' whereas the DevExpress editor sizes the picture by it.
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                _value = If(IsDBNull(value), Nothing, value)
                Dim bytes = TryCast(_value, Byte())
                If bytes IsNot Nothing AndAlso bytes.Length > 0 Then
                    Try
                        Image = Image.FromStream(New IO.MemoryStream(bytes))
                    Catch ex As ArgumentException
                        Image = Nothing
                    End Try
                Else
                    Image = TryCast(_value, Image)
                End If
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        Combo
        DropDown
        Plus
        Minus
        Redo
        Undo
        Delete
        OK
        Search
        Clear
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum
    Public Enum CheckBoxStyle
        [Default]
        CheckBox
        Radio
        SvgToggle1
    End Enum
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
    End Enum
    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
        AutoFilter
        AutoSearch
    End Enum
    Public Enum StyleIndeterminate
        Checked
        Unchecked
        Grayed
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Class EditorButtonImageOptions
        Inherits ImageOptions
    End Class

    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property ImageOptions As EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        ''' <summary>The button's place among its editor's buttons, from 0.</summary>
        Public Property Index As Integer
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As SerializableAppearanceObject, appearanceHovered As SerializableAppearanceObject,
                       appearancePressed As SerializableAppearanceObject, appearanceDisabled As SerializableAppearanceObject,
                       toolTip As String, tag As Object, superTip As SuperToolTip, toolTipAnchor As ToolTipAnchor)
            Me.Kind = kind
            Me.Caption = caption
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut
            Me.ToolTip = toolTip
            Me.Tag = tag
        End Sub
        Friend ReadOnly Property DisplayCaption As String
            Get
                Select Case Kind
                    Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                    Case ButtonPredefines.Ellipsis : Return "..."
                    Case ButtonPredefines.Plus : Return "+"
                    Case ButtonPredefines.Minus : Return "-"
                    Case ButtonPredefines.Delete, ButtonPredefines.Close, ButtonPredefines.Clear : Return "x"
                    Case ButtonPredefines.OK : Return "ok"
                    Case ButtonPredefines.Redo : Return "r"
                    Case ButtonPredefines.Up : Return "^"
                End Select
                Return If(Caption = "", "*", Caption)
            End Get
        End Property
    End Class
    Public Class EditorButtonCollection
        Inherits ObjectModel.Collection(Of EditorButton)
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            For i = 0 To Count - 1
                Me(i).Index = i
            Next
        End Sub
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Visible As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean,
                       alignment As HorzAlignment, sortOrder As Data.ColumnSortOrder, allowSort As DefaultBoolean)
            ' Format type and string, alignment, sort order and allow-sort are dropped in this
            ' stub, while DevExpress keeps them on the column for its drop-down list.
            Me.New(fieldName, caption)
            Me.Width = width
            Me.Visible = visible
        End Sub
    End Class
    Public Class LookUpColumnInfoCollection
        Inherits List(Of LookUpColumnInfo)
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButton
        ReadOnly Property Properties As ButtonsPanelControl.ButtonProperties
    End Interface
End Namespace

Namespace DevExpress.XtraEditors.ButtonsPanelControl
    Public Class ButtonImageOptions
        Inherits ImageOptions
    End Class
    Public Class ButtonProperties
        Public Property Caption As String
        Public Property GroupIndex As Integer
        Public Property Tag As Object
        Public Property Enabled As Boolean = True
    End Class
    Public Class GroupBoxButton
        Implements ButtonPanel.IBaseButton
        Public ReadOnly Property Properties As New ButtonProperties Implements ButtonPanel.IBaseButton.Properties
        Public ReadOnly Property ImageOptions As ButtonImageOptions
        Public Sub New(caption As String, useCaption As Boolean, imageOptions As ButtonImageOptions, style As XtraBars.Docking2010.ButtonStyle, toolTip As String,
                       width As Integer, enabled As Boolean, superTip As SuperToolTip, visible As Boolean, isChecked As Boolean, useImage As Boolean,
                       tag As Object, groupIndex As Integer)
            ' Only caption, group index, tag and enabled reach the button here; style, tooltip,
            ' width, visibility, checked state and the use flags are dropped, while DevExpress
            ' keeps them.
            Properties.Caption = caption
            Properties.GroupIndex = groupIndex
            Properties.Tag = tag
            Properties.Enabled = enabled
            Me.ImageOptions = imageOptions
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.TableLayout
    Public Class TableLength
        Public Property Value As Double
    End Class
    Public Class TableColumnDefinition
        Public ReadOnly Property Length As New TableLength
    End Class
    Public Class TableRowDefinition
        Public ReadOnly Property Length As New TableLength
    End Class
    Public Class TableSpan
        Public Property RowIndex As Integer
        Public Property ColumnIndex As Integer
        Public Property RowSpan As Integer = 1
        Public Property ColumnSpan As Integer = 1
    End Class
End Namespace
