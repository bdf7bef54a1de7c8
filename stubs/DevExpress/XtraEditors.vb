' Stand-in for DevExpress.XtraEditors (DevExpress WinForms, not to be had here): each editor hosts its nearest WinForms control
' and keeps EditValue, Text and the value events in step with what the user sees.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        TopCenter
        TopLeft
        TopRight
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
        BottomLeft
        BottomRight
    End Enum
    Public Enum CheckMode
        Multiple
        [Single]
    End Enum

    ''' <summary>Base of the editors: EditValue with EditValueChanged, Properties, and a hosted WinForms control filling it.</summary>
    Public Class BaseEdit
        Inherits Control
        Private _properties As RepositoryItem
        Private _editValue As Object
        Protected Updating As Boolean
        Protected Inner As Control
        ''' <summary>
        ''' ToolTip and ToolTipIconType are only stored and never shown. A DevExpress editor shows
        ''' its ToolTip when the pointer rests on it.
        ''' </summary>
        Public Property ToolTip As String = ""
        Public Property ToolTipIconType As ToolTipIconType
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        Protected Overridable Function CreateProperties() As RepositoryItem
            Return New RepositoryItem
        End Function

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                If _properties Is Nothing Then
                    _properties = CreateProperties()
                    AddHandler _properties.PropertiesChanged, Sub() OnPropertiesChanged()
                    AddHandler _properties.Appearance.Changed, Sub() _properties.Appearance.ApplyTo(Me)
                End If
                Return _properties
            End Get
        End Property

        Protected Overridable Sub OnPropertiesChanged()
        End Sub

        ''' <summary>Puts the WinForms control that shows the value into the editor.</summary>
        Protected Sub Host(c As Control)
            Inner = c
            c.Dock = DockStyle.Fill
            Controls.Add(c)
            AddHandler c.LostFocus, Sub(s, e) OnLostFocus(e)
            AddHandler c.GotFocus, Sub(s, e) OnGotFocus(e)
            AddHandler c.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler c.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler c.Click, Sub(s, e) OnClick(e)
            AddHandler c.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler c.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler c.MouseUp, Sub(s, e) OnMouseUp(e)
        End Sub

        Public Overridable Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                If Object.Equals(_editValue, value) Then Return
                _editValue = value
                Updating = True
                Try
                    ShowValue(value)
                Finally
                    Updating = False
                End Try
                OnEditValueChanged()
            End Set
        End Property

        ''' <summary>Called from the hosted control when the user changed the value.</summary>
        Protected Sub SetValueFromUser(value As Object)
            If Updating OrElse Object.Equals(_editValue, value) Then Return
            _editValue = value
            OnEditValueChanged()
        End Sub

        Protected Overridable Sub ShowValue(value As Object)
        End Sub

        Protected Overridable Sub OnEditValueChanged()
            If Properties.IsLoading Then Return
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            MyBase.OnTextChanged(EventArgs.Empty)
        End Sub

        Public Overrides Property Text As String
            Get
                Dim v = EditValue
                If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
                Return v.ToString()
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Public Overrides Property Cursor As Cursor
            Get
                Return MyBase.Cursor
            End Get
            Set(value As Cursor)
                MyBase.Cursor = value
                If Inner IsNot Nothing Then Inner.Cursor = value
            End Set
        End Property

        Protected Overrides ReadOnly Property DefaultSize As Size
            Get
                Return New Size(100, 20)
            End Get
        End Property
    End Class

    Public Class TextEdit
        Inherits BaseEdit
        Protected ReadOnly Box As New TextBox
        Public Sub New()
            Host(Box)
            AddHandler Box.TextChanged, Sub() SetValueFromUser(Box.Text)
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            Box.PasswordChar = Properties.PasswordChar
            Box.ReadOnly = Properties.ReadOnly OrElse Properties.TextEditStyle <> TextEditStyles.Standard
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Box.Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
        End Sub
        Public Overrides Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property
        Public Sub SelectAll()
            Box.SelectAll()
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Box.Multiline = True
            Box.ScrollBars = ScrollBars.Vertical
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
    End Class

    ''' <summary>A text editor with the buttons of Properties.Buttons at its right; a button click raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly _buttonPanel As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty}
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Sub New()
            Controls.Add(_buttonPanel)
            AddHandler Properties.Buttons.Changed, Sub() BuildButtons()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function
        Private Sub BuildButtons()
            _buttonPanel.Controls.Clear()
            For Each eb In Properties.Buttons
                If Not eb.Visible Then Continue For
                Dim b As New Button With {.Width = 20, .Height = 20, .Margin = Padding.Empty, .Enabled = eb.Enabled, .Tag = eb,
                    .Text = If(String.IsNullOrEmpty(eb.Caption), If(eb.Kind = ButtonPredefines.Ellipsis, "...", "▾"), eb.Caption)}
                Dim current = eb
                AddHandler b.Click, Sub() OnButtonClick(New ButtonPressedEventArgs(current))
                _buttonPanel.Controls.Add(b)
            Next
        End Sub
        Protected Overridable Sub OnButtonClick(e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(Me, e)
        End Sub
    End Class

    ''' <summary>Shows its value as a link while Properties.TextEditStyle is not Standard: a click raises OpenLink, then opens the
    ''' (possibly changed) EditValue unless Handled. In Standard mode the text is edited.</summary>
    Public Class HyperLinkEdit
        Inherits ButtonEdit
        Public Event OpenLink As OpenLinkEventHandler
        Public Sub New()
            Properties.TextEditStyle = TextEditStyles.DisableTextEditor
            AddHandler Box.Click, Sub() If Properties.TextEditStyle <> TextEditStyles.Standard Then PerformOpenLink()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit
        End Function
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim link = Properties.TextEditStyle <> TextEditStyles.Standard
            Box.ForeColor = If(link, Color.Blue, SystemColors.WindowText)
            Box.Font = New Font(Font, If(link, FontStyle.Underline, FontStyle.Regular))
            Box.Cursor = If(link, Cursors.Hand, Cursors.IBeam)
            If Not link Then Box.Focus()
        End Sub
        Public Sub PerformOpenLink()
            If String.IsNullOrEmpty(Text) Then Return
            Dim e As New OpenLinkEventArgs(EditValue)
            RaiseEvent OpenLink(Me, e)
            If e.Handled OrElse e.EditValue Is Nothing Then Return
            Try
                Process.Start(e.EditValue.ToString())
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits BaseEdit
        Protected ReadOnly Combo As New ComboBox
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            Host(Combo)
            AddHandler Combo.TextChanged, Sub() SetValueFromUser(If(Combo.SelectedItem, CObj(Combo.Text)))
            AddHandler Combo.SelectedIndexChanged, Sub(s, e)
                                                       SetValueFromUser(Combo.SelectedItem)
                                                       RaiseEvent SelectedIndexChanged(Me, e)
                                                   End Sub
            AddHandler Properties.Items.Changed, Sub() FillItems()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemComboBox
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return CType(MyBase.Properties, RepositoryItemComboBox)
            End Get
        End Property
        Protected Sub FillItems()
            Combo.Items.Clear()
            For Each i In Properties.Items
                Combo.Items.Add(i)
            Next
        End Sub
        Protected Overrides Sub OnPropertiesChanged()
            Combo.DropDownStyle = If(Properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Dim i = Combo.Items.IndexOf(value)
            If i >= 0 Then
                Combo.SelectedIndex = i
            ElseIf Combo.DropDownStyle = ComboBoxStyle.DropDown Then
                Combo.Text = If(value Is Nothing OrElse TypeOf value Is DBNull, "", value.ToString())
            Else
                Combo.SelectedIndex = -1
            End If
        End Sub
        Public Property SelectedIndex As Integer
            Get
                Return Combo.SelectedIndex
            End Get
            Set(value As Integer)
                Combo.SelectedIndex = If(value >= 0 AndAlso value < Combo.Items.Count, value, -1) ' an index out of range is no selection
            End Set
        End Property
        Public Property SelectedItem As Object
            Get
                Return Combo.SelectedItem
            End Get
            Set(value As Object)
                Combo.SelectedItem = value
            End Set
        End Property
    End Class

    Public Class SpinEdit
        Inherits BaseEdit
        Private ReadOnly _spin As New NumericUpDown With {.Minimum = Decimal.MinValue, .Maximum = Decimal.MaxValue, .DecimalPlaces = 0}
        Public Sub New()
            Host(_spin)
            AddHandler _spin.ValueChanged, Sub() SetValueFromUser(_spin.Value)
            MyBase.EditValue = 0D
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' The limits reach the NumericUpDown only once, when the control is created. A
            ' MinValue or MaxValue set later does not bound the value here, unlike DevExpress,
            ' which applies the limits as soon as they change.
            If Properties.MaxValue <> 0 OrElse Properties.MinValue <> 0 Then
                _spin.Minimum = Properties.MinValue
                _spin.Maximum = Properties.MaxValue
            End If
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Dim d As Decimal = 0
            If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then Decimal.TryParse(value.ToString(), d)
            _spin.Value = Math.Max(_spin.Minimum, Math.Min(_spin.Maximum, d))
        End Sub
        Public Property Value As Decimal
            Get
                Return _spin.Value
            End Get
            Set(value As Decimal)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>Date and time editors: EditValue is a Date.</summary>
    Public Class DateEdit
        Inherits BaseEdit
        Protected ReadOnly Picker As New DateTimePicker With {.Format = DateTimePickerFormat.Short}
        Public Sub New()
            Host(Picker)
            AddHandler Picker.ValueChanged, Sub() SetValueFromUser(Picker.Value)
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function
        Protected Overrides Sub ShowValue(value As Object)
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                If d < Picker.MinDate Then d = Picker.MinDate
                Picker.Value = d
            ElseIf TypeOf value Is TimeSpan Then
                Picker.Value = Date.Today.Add(CType(value, TimeSpan))
            End If
        End Sub
        Public Property DateTime As Date
            Get
                Return Picker.Value
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
    End Class

    Public Class TimeEdit
        Inherits DateEdit
        Public Sub New()
            Picker.Format = DateTimePickerFormat.Time
            Picker.ShowUpDown = True
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemTimeEdit
        End Function
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim mask = Properties.Mask.EditMask
            If Not String.IsNullOrEmpty(mask) Then
                ' a one-letter mask is the culture's standard pattern ("t" short time), not a custom format
                If mask.Length = 1 Then mask = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetAllDateTimePatterns(mask(0))(0)
                Picker.Format = DateTimePickerFormat.Custom
                Picker.CustomFormat = mask
            End If
        End Sub
        Public Property Time As Date
            Get
                Return Picker.Value
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>Shows its colour; a click opens the colour dialog. EditValue is the Color (an Integer with StoreColorAsInteger).</summary>
    Public Class ColorEdit
        Inherits BaseEdit
        Private ReadOnly _swatch As New Label With {.BorderStyle = BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleLeft}
        Private _color As Color = Color.Empty
        Public Event ColorChanged As EventHandler
        Public Sub New()
            Host(_swatch)
            AddHandler _swatch.Click, Sub() PickColor()
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemColorEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemColorEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemColorEdit)
            End Get
        End Property
        Private Sub PickColor()
            Using dlg As New ColorDialog With {.Color = Color, .FullOpen = Properties.ShowCustomColors}
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then
                    Dim c = dlg.Color
                    SetColor(c)
                    SetValueFromUser(If(Properties.StoreColorAsInteger, CObj(c.ToArgb()), c))
                End If
            End Using
        End Sub
        Friend Shared Function ToColor(value As Object) As Color
            If TypeOf value Is Color Then Return CType(value, Color)
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse value.ToString() = "" Then Return Color.Empty
            Dim i As Integer
            If Integer.TryParse(value.ToString(), i) Then Return Color.FromArgb(i)
            Return Color.FromName(value.ToString())
        End Function
        Private Sub SetColor(c As Color)
            If c = _color Then Return
            _color = c
            _swatch.BackColor = If(c.IsEmpty, SystemColors.Window, Color.FromArgb(255, c))
            _swatch.Text = If(Properties.ColorText = ColorText.Integer, c.ToArgb().ToString(), If(c.IsEmpty, "", c.Name))
            _swatch.ForeColor = If(c.GetBrightness() < 0.5, Color.White, Color.Black)
            RaiseEvent ColorChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            SetColor(ToColor(value))
        End Sub
        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                EditValue = If(Properties.StoreColorAsInteger, CObj(value.ToArgb()), value)
            End Set
        End Property
    End Class

    Public Class ColorPickEdit
        Inherits ColorEdit
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemColorPickEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemColorPickEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemColorPickEdit)
            End Get
        End Property
    End Class

    ''' <summary>A check box: EditValue is Checked (Boolean); the caption is Properties.Caption.</summary>
    Public Class CheckEdit
        Inherits BaseEdit
        Private ReadOnly _box As New CheckBox With {.AutoCheck = True}
        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler
        Public Sub New()
            Host(_box)
            MyBase.EditValue = False
            AddHandler _box.CheckStateChanged, Sub(s, e)
                                                   SetValueFromUser(If(_box.CheckState = CheckState.Indeterminate, Nothing, CObj(_box.Checked)))
                                                   RaiseEvent CheckStateChanged(Me, e)
                                               End Sub
            AddHandler _box.CheckedChanged, Sub(s, e) RaiseEvent CheckedChanged(Me, e)
        End Sub
        ''' <summary>A Boolean column bound to CheckState: Mono's Binding lacks .NET's Boolean to CheckState conversion.</summary>
        Shared Sub New()
            TypeDescriptor.AddAttributes(GetType(CheckState), New TypeConverterAttribute(GetType(CheckStateConverter)))
        End Sub
        Private Class CheckStateConverter
            Inherits EnumConverter
            Public Sub New()
                MyBase.New(GetType(CheckState))
            End Sub
            Public Overrides Function CanConvertFrom(context As ITypeDescriptorContext, sourceType As Type) As Boolean
                Return sourceType Is GetType(Boolean) OrElse MyBase.CanConvertFrom(context, sourceType)
            End Function
            Public Overrides Function ConvertFrom(context As ITypeDescriptorContext, culture As Globalization.CultureInfo, value As Object) As Object
                If TypeOf value Is Boolean Then Return If(CBool(value), CheckState.Checked, CheckState.Unchecked)
                Return MyBase.ConvertFrom(context, culture, value)
            End Function
        End Class
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            _box.Text = Properties.Caption
            If Properties.CheckBoxOptions.Style = CheckBoxStyle.SvgToggle1 Then _box.Appearance = Appearance.Button
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                _box.CheckState = CheckState.Indeterminate
            Else
                _box.Checked = CBool(value)
            End If
        End Sub
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
        Public Property Checked As Boolean
            Get
                Return _box.Checked
            End Get
            Set(value As Boolean)
                EditValue = value
            End Set
        End Property
        Public Property CheckState As CheckState
            Get
                Return _box.CheckState
            End Get
            Set(value As CheckState)
                If value = CheckState.Indeterminate Then
                    EditValue = Nothing
                Else
                    EditValue = (value = CheckState.Checked)
                End If
            End Set
        End Property
    End Class

    Public Class PictureEdit
        Inherits BaseEdit
        Private ReadOnly _picture As New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom}
        Public Event ImageChanged As EventHandler
        Public Sub New()
            Host(_picture)
            ' Mono's Binding fails to format DBNull as Image and leaves the last picture: show none, as .NET does
            AddHandler DataBindings.CollectionChanged, Sub(s, e)
                                                           If TypeOf e.Element Is Binding Then AddHandler CType(e.Element, Binding).BindingComplete, Sub(b, c) If c.Exception IsNot Nothing AndAlso c.BindingCompleteContext = BindingCompleteContext.ControlUpdate Then EditValue = Nothing
                                                       End Sub
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property
        Protected Overrides Sub ShowValue(value As Object)
            If TypeOf value Is Image Then
                _picture.Image = CType(value, Image)
            ElseIf TypeOf value Is Byte() AndAlso CType(value, Byte()).Length > 0 Then
                _picture.Image = Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
            Else
                _picture.Image = Nothing
            End If
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent ImageChanged(Me, EventArgs.Empty)
        End Sub
        Public Property Image As Image
            Get
                Return _picture.Image
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
    End Class

    Public Class ProgressBarControl
        Inherits BaseEdit
        Private ReadOnly _bar As New ProgressBar
        Public Sub New()
            Host(_bar)
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItem
            Return New RepositoryItemProgressBar
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return CType(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property
        Protected Overrides Sub ShowValue(value As Object)
            Dim p As Integer = 0
            If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then Integer.TryParse(value.ToString(), p)
            ' Minimum and Maximum of Properties reach the bar only when EditValue changes. In
            ' DevExpress, changing them takes effect on the bar at once.
            _bar.Minimum = Properties.Minimum
            _bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
            _bar.Value = Math.Max(_bar.Minimum, Math.Min(_bar.Maximum, p))
        End Sub
        Public Property Position As Integer
            Get
                Return _bar.Value
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property
    End Class

    ''' <summary>A checked list: Items hold CheckedListBoxItem entries whose CheckState follows the user's clicks.</summary>
    Public Class CheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize
        Public Property CheckMode As CheckMode
        Public Property CheckStyle As CheckStyles
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For i = 0 To Items.Count - 1
                Dim it = TryCast(Items(i), CheckedListBoxItem)
                If it IsNot Nothing Then it.Owner = Me : SetItemCheckState(i, it.CheckState)
            Next
        End Sub
        ''' <summary>Shows a check state the code gives an item.</summary>
        Friend Sub Zeigen(it As CheckedListBoxItem)
            Dim i = Items.IndexOf(it)
            If i >= 0 Then SetItemCheckState(i, it.CheckState)
        End Sub
        Protected Overrides Sub OnItemCheck(ice As ItemCheckEventArgs)
            If CheckMode = CheckMode.Single AndAlso ice.NewValue = CheckState.Checked Then
                For i = 0 To Items.Count - 1
                    If i <> ice.Index AndAlso GetItemCheckState(i) <> CheckState.Unchecked Then SetItemCheckState(i, CheckState.Unchecked)
                Next
            End If
            Dim it = TryCast(Items(ice.Index), CheckedListBoxItem)
            If it IsNot Nothing Then it.Zustand = ice.NewValue
            MyBase.OnItemCheck(ice)
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        ''' <summary>
        ''' CaptionLocation and GroupStyle are only stored. The caption stays where GroupBox draws
        ''' it, unlike the DevExpress GroupControl, which places the caption on the given side.
        ''' </summary>
        Public Property CaptionLocation As Locations
        Public Property GroupStyle As GroupStyle
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitterControl
        Inherits Splitter
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class XtraForm
        Inherits Form
    End Class

    Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class
End Namespace
