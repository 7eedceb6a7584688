' Stand-in for the StrataFrame framework's Windows Forms controls, written from TicketsFabrica's
' calls: each is the Windows Forms control it names, with the settings the designer makes.
Imports MicroFour.StrataFrame.Business

Namespace UI.Windows.Forms

    Public Enum ApplicationThemeEffects
        None = 0
        Raised = 1
    End Enum

    <AttributeUsage(AttributeTargets.Property)> _
    Public Class BusinessFieldDisplayInEditorAttribute
        Inherits Attribute
    End Class

#Region " Bound controls "

    ''' <summary>
    ''' What a control bound to a business object field gives its FieldBinding.
    ''' </summary>
    Friend Interface IBusinessBindable
        ReadOnly Property BindingField() As String
        ReadOnly Property BindingEditable() As Boolean
        ReadOnly Property DisabledBackColor() As Color
        ReadOnly Property DisabledForeColor() As Color
        Property BoundValue() As Object
        Sub SetReadOnly(ByVal locked As Boolean)
    End Interface

    ''' <summary>
    ''' Shows a field of the business object's current row on a control whenever the object
    ''' refreshes, and writes the control's value back through the object's field descriptor while
    ''' the object is Adding or Editing. While the object is Idle the control is read-only, unless
    ''' it is BindingEditable.
    ''' </summary>
    Friend NotInheritable Class FieldBinding

        Private ReadOnly _Control As IBusinessBindable
        Private _BusinessObject As BusinessLayer
        Private _Refreshing As Boolean

        Public Sub New(ByVal control As IBusinessBindable)
            _Control = control
        End Sub

        Public Property BusinessObject() As BusinessLayer
            Get
                Return _BusinessObject
            End Get
            Set(ByVal value As BusinessLayer)
                If _BusinessObject IsNot Nothing Then RemoveHandler _BusinessObject.BoundDataChanged, AddressOf Refresh
                _BusinessObject = value
                If value IsNot Nothing Then
                    AddHandler value.BoundDataChanged, AddressOf Refresh
                    Refresh()
                End If
            End Set
        End Property

        Private ReadOnly Property Field() As PropertyDescriptor
            Get
                Return TypeDescriptor.GetProperties(_BusinessObject).Find(_Control.BindingField, True)
            End Get
        End Property

        Private Sub Refresh()
            If String.IsNullOrEmpty(_Control.BindingField) Then Return
            _Refreshing = True
            Try
                Dim row As DataRow = _BusinessObject.CurrentRow
                _Control.BoundValue = If(row Is Nothing OrElse row.IsNull(_Control.BindingField), Nothing, Field.GetValue(_BusinessObject))
                Dim locked As Boolean = _BusinessObject.EditingState = BusinessEditingState.Idle AndAlso Not _Control.BindingEditable
                _Control.SetReadOnly(locked)
                Dim control As Control = CType(_Control, Control)
                If locked AndAlso Not _Control.DisabledBackColor.IsEmpty Then control.BackColor = _Control.DisabledBackColor Else control.ResetBackColor()
                If locked AndAlso Not _Control.DisabledForeColor.IsEmpty Then control.ForeColor = _Control.DisabledForeColor Else control.ResetForeColor()
            Finally
                _Refreshing = False
            End Try
        End Sub

        ''' <summary>
        ''' Writes the control's value into the field; a value that does not convert to the field's
        ''' type is not written.
        ''' </summary>
        Public Sub WriteBack()
            If _Refreshing OrElse _BusinessObject Is Nothing OrElse _BusinessObject.CurrentRow Is Nothing _
                OrElse _BusinessObject.EditingState = BusinessEditingState.Idle Then Return
            Dim descriptor As PropertyDescriptor = Field
            Dim value As Object
            Try
                value = Convert.ChangeType(_Control.BoundValue, descriptor.PropertyType, CultureInfo.CurrentCulture)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return
            End Try
            descriptor.SetValue(_BusinessObject, value)
        End Sub

    End Class

    Public Class Textbox
        Inherits System.Windows.Forms.TextBox
        Implements IBusinessBindable

        Private ReadOnly _Binding As FieldBinding
        Private _Entering As Boolean

        Public Sub New()
            _Binding = New FieldBinding(Me)
        End Sub

        Public Property BusinessObject() As BusinessLayer
            Get
                Return _Binding.BusinessObject
            End Get
            Set(ByVal value As BusinessLayer)
                _Binding.BusinessObject = value
            End Set
        End Property

        Public Property BindingField() As String Implements IBusinessBindable.BindingField
        Public Property BindingEditable() As Boolean Implements IBusinessBindable.BindingEditable
        Public Property BusinessObjectEvaluated() As Boolean
        Public Property DisabledBackColor() As Color Implements IBusinessBindable.DisabledBackColor
        Public Property DisabledForeColor() As Color Implements IBusinessBindable.DisabledForeColor

        Private Property BoundValue() As Object Implements IBusinessBindable.BoundValue
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = Convert.ToString(value, CultureInfo.CurrentCulture)
            End Set
        End Property

        Private Sub SetReadOnly(ByVal locked As Boolean) Implements IBusinessBindable.SetReadOnly
            [ReadOnly] = locked
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            _Binding.WriteBack()
        End Sub

        ''' <summary>
        ''' Selecting the control again from its own Enter handler, as the form's handlers do, is a
        ''' no-op: Mono would otherwise raise Enter again, without end.
        ''' </summary>
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            _Entering = True
            Try
                MyBase.OnEnter(e)
            Finally
                _Entering = False
            End Try
        End Sub

        Protected Overrides Sub [Select](ByVal directed As Boolean, ByVal forward As Boolean)
            If Not _Entering Then MyBase.Select(directed, forward)
        End Sub

    End Class

    Public Class MaskedTextbox
        Inherits System.Windows.Forms.MaskedTextBox
        Implements IBusinessBindable

        Private ReadOnly _Binding As FieldBinding
        Private _Entering As Boolean

        Public Sub New()
            _Binding = New FieldBinding(Me)
        End Sub

        Public Property BusinessObject() As BusinessLayer
            Get
                Return _Binding.BusinessObject
            End Get
            Set(ByVal value As BusinessLayer)
                _Binding.BusinessObject = value
            End Set
        End Property

        Public Property BindingField() As String Implements IBusinessBindable.BindingField
        Public Property BindingEditable() As Boolean Implements IBusinessBindable.BindingEditable
        Public Property BusinessObjectEvaluated() As Boolean
        Public Property DisabledBackColor() As Color Implements IBusinessBindable.DisabledBackColor
        Public Property DisabledForeColor() As Color Implements IBusinessBindable.DisabledForeColor

        ''' <summary>
        ''' The text without prompt characters, which Mono still shows while TextChanged is raised.
        ''' </summary>
        Private Property BoundValue() As Object Implements IBusinessBindable.BoundValue
            Get
                Return Text.Replace(PromptChar, "")
            End Get
            Set(ByVal value As Object)
                Text = Convert.ToString(value, CultureInfo.CurrentCulture)
            End Set
        End Property

        Private Sub SetReadOnly(ByVal locked As Boolean) Implements IBusinessBindable.SetReadOnly
            [ReadOnly] = locked
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            _Binding.WriteBack()
        End Sub

        ''' <summary>
        ''' A read-only box takes no typing, as in Windows Forms: Mono's masked text box edits its
        ''' text on a key press or on Delete even when it is read-only.
        ''' </summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If [ReadOnly] Then e.Handled = True Else MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If [ReadOnly] AndAlso e.KeyCode = Keys.Delete Then e.Handled = True Else MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>
        ''' Selecting the control again from its own Enter handler, as the form's handlers do, is a
        ''' no-op: Mono would otherwise raise Enter again, without end.
        ''' </summary>
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            _Entering = True
            Try
                MyBase.OnEnter(e)
            Finally
                _Entering = False
            End Try
        End Sub

        Protected Overrides Sub [Select](ByVal directed As Boolean, ByVal forward As Boolean)
            If Not _Entering Then MyBase.Select(directed, forward)
        End Sub

    End Class

    Public Class DateTimePicker
        Inherits System.Windows.Forms.DateTimePicker
        Implements IBusinessBindable

        Private ReadOnly _Binding As FieldBinding

        Public Sub New()
            _Binding = New FieldBinding(Me)
        End Sub

        Public Property BusinessObject() As BusinessLayer
            Get
                Return _Binding.BusinessObject
            End Get
            Set(ByVal value As BusinessLayer)
                _Binding.BusinessObject = value
            End Set
        End Property

        Public Property BindingField() As String Implements IBusinessBindable.BindingField
        Public Property BindingEditable() As Boolean Implements IBusinessBindable.BindingEditable
        Public Property BusinessObjectEvaluated() As Boolean
        Public Property DisabledBackColor() As Color Implements IBusinessBindable.DisabledBackColor
        Public Property DisabledForeColor() As Color Implements IBusinessBindable.DisabledForeColor

        Private Property BoundValue() As Object Implements IBusinessBindable.BoundValue
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                If value IsNot Nothing Then Me.Value = CDate(value)
            End Set
        End Property

        Private Sub SetReadOnly(ByVal locked As Boolean) Implements IBusinessBindable.SetReadOnly
            Enabled = Not locked
        End Sub

        ''' <summary>
        ''' Text takes a date in any form that the current culture parses, as in Windows Forms; Mono's
        ''' own setter takes only the displayed format.
        ''' </summary>
        Public Overrides Property Text() As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                If String.IsNullOrEmpty(value) Then MyBase.Text = value Else Me.Value = Date.Parse(value, CultureInfo.CurrentCulture)
            End Set
        End Property

        Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
            MyBase.OnValueChanged(eventargs)
            _Binding.WriteBack()
        End Sub

    End Class

    ''' <summary>
    ''' A panel of RadioButtons whose Value is the MyValue of the checked one.
    ''' </summary>
    Public Class RadioButtonGroup
        Inherits Panel
        Implements IBusinessBindable

        Private ReadOnly _Binding As FieldBinding

        Public Sub New()
            _Binding = New FieldBinding(Me)
        End Sub

        Public Property BusinessObject() As BusinessLayer
            Get
                Return _Binding.BusinessObject
            End Get
            Set(ByVal value As BusinessLayer)
                _Binding.BusinessObject = value
            End Set
        End Property

        Public Property BindingField() As String Implements IBusinessBindable.BindingField
        Public Property BindingEditable() As Boolean Implements IBusinessBindable.BindingEditable
        Public Property BusinessObjectEvaluated() As Boolean
        Public Property DisabledBackColor() As Color Implements IBusinessBindable.DisabledBackColor
        Public Property DisabledForeColor() As Color Implements IBusinessBindable.DisabledForeColor

        Public Property Value() As Integer
            Get
                For Each button As RadioButton In Controls.OfType(Of RadioButton)()
                    If button.Checked Then Return button.MyValue
                Next
                Return 0
            End Get
            Set(ByVal value As Integer)
                For Each button As RadioButton In Controls.OfType(Of RadioButton)()
                    button.Checked = button.MyValue = value
                Next
            End Set
        End Property

        Private Property BoundValue() As Object Implements IBusinessBindable.BoundValue
            Get
                Return Value
            End Get
            Set(ByVal value As Object)
                Me.Value = CInt(If(value, 0))
            End Set
        End Property

        Private Sub SetReadOnly(ByVal locked As Boolean) Implements IBusinessBindable.SetReadOnly
            Enabled = Not locked
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is RadioButton Then AddHandler CType(e.Control, RadioButton).CheckedChanged, Sub() _Binding.WriteBack()
        End Sub

    End Class

#End Region

#Region " Plain controls "

    Public Class RadioButton
        Inherits System.Windows.Forms.RadioButton

        Public Property MyValue() As Integer
        Public Property MyValueInitialized() As Boolean
        Public Property ParentContainer() As ContainerControl

    End Class

    Public Class Button
        Inherits System.Windows.Forms.Button

        Public Property ParentContainer() As ContainerControl

    End Class

    Public Class Label
        Inherits System.Windows.Forms.Label

        Public Property IgnoreManageReadOnlyState() As Boolean
        Public Property ParentContainer() As ContainerControl

    End Class

    ''' <summary>
    ''' A container that draws its Title in TitleFont above its controls.
    ''' </summary>
    Public Class ThemedContainer
        Inherits ContainerControl
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Title() As String = ""
        Public Property TitleFont() As Font
        Public Property ParentContainer() As ContainerControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Stacks the children again in their order once all of them exist: Mono can leave a
        ''' later child, such as the detail window behind the fields, drawn over earlier ones.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Restack()
        End Sub

        ''' <summary>
        ''' Stacks the children again when one of them is resized: Mono shows a child of no size,
        ''' such as an empty label, only once it has one, and cannot restack it before.
        ''' </summary>
        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.SizeChanged, Sub() If Created Then Restack()
        End Sub

        Private Sub Restack()
            For Each child As Control In Controls.Cast(Of Control)().Reverse().ToArray()
                child.BringToFront()
            Next
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            TextRenderer.DrawText(e.Graphics, Title, If(TitleFont, Font), New Point(4, 2), ForeColor)
        End Sub

    End Class

    Public Class ThemedGroupBox
        Inherits ThemedContainer

        Public Property SpecialEffect() As ApplicationThemeEffects

    End Class

    ''' <summary>
    ''' The form's header: Title over DetailText on a gradient.
    ''' </summary>
    Public Class GradientFormHeader
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public Sub New(ByVal container As IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        Public Property Title() As String = ""
        Public Property DetailText() As String = ""
        Public Property PropertyToLocalize() As String
        Public Property ParentContainer() As ContainerControl

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Width > 0 AndAlso Height > 0 Then
                Using background As New Drawing2D.LinearGradientBrush(ClientRectangle, Color.White, SystemColors.GradientActiveCaption, 0.0F)
                    e.Graphics.FillRectangle(background, ClientRectangle)
                End Using
            End If
            Using titleFont As New Font(Font.FontFamily, 14.0F, FontStyle.Bold)
                TextRenderer.DrawText(e.Graphics, Title, titleFont, New Point(8, 6), ForeColor)
            End Using
            TextRenderer.DrawText(e.Graphics, DetailText, Font, New Point(12, 36), ForeColor)
        End Sub

    End Class

    Public Class DetailWindowItem

        Public Property Description() As String = ""
        Public Property Name() As String = ""
        Public Property Value() As String = ""

    End Class

    ''' <summary>
    ''' A panel that draws each of its Items as its Description followed by its Value.
    ''' </summary>
    Public Class ThemedDetailWindow
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
        End Sub

        Public ReadOnly Property Items() As New List(Of DetailWindowItem)
        Public Property ParentContainer() As ContainerControl

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim top As Integer = 4
            For Each item As DetailWindowItem In Items
                TextRenderer.DrawText(e.Graphics, item.Description & " " & item.Value, Font, New Point(8, top), ForeColor)
                top += Font.Height + 2
            Next
        End Sub

    End Class

#End Region

End Namespace
