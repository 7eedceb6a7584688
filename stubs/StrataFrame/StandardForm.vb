' Stand-in for the StrataFrame framework's maintenance form and its toolbar, written from
' TicketsFabrica's calls.
Imports MicroFour.StrataFrame.Business

Namespace UI.Windows.Forms

    ''' <summary>
    ''' A form that edits its PrimaryBusinessObject: new, edit, save, undo and delete.
    ''' </summary>
    Public Class StandardForm
        Inherits Form

        Public Property PrimaryBusinessObject() As BusinessLayer
        Public Property FocusControlOnAdd() As Control
        Public Property FocusControlOnEdit() As Control

        Public Sub Add()
            PrimaryBusinessObject.Add()
            If FocusControlOnAdd IsNot Nothing Then FocusControlOnAdd.Focus()
        End Sub

        Public Sub Edit()
            PrimaryBusinessObject.Edit()
            If FocusControlOnEdit IsNot Nothing Then FocusControlOnEdit.Focus()
        End Sub

        ''' <summary>
        ''' Saves the current row; a refused or failed save is shown in a message box.
        ''' </summary>
        Public Function Save() As Boolean
            Dim saved As Boolean
            Try
                saved = PrimaryBusinessObject.Save()
            Catch ex As Exception When TypeOf ex Is DbException OrElse TypeOf ex Is InvalidOperationException
                MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
            If Not saved Then
                MessageBox.Show(Me, If(PrimaryBusinessObject.BrokenRules.Count > 0, String.Join(Environment.NewLine, PrimaryBusinessObject.BrokenRules), _
                    "El registro no se guardó."), Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
            Return saved
        End Function

        Public Sub Undo()
            PrimaryBusinessObject.Undo()
        End Sub

        Public Sub Delete()
            Try
                PrimaryBusinessObject.DeleteCurrentRow()
            Catch ex As Exception When TypeOf ex Is DbException OrElse TypeOf ex Is InvalidOperationException
                MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' The toolbar of a StandardForm: each button acts on the form's PrimaryBusinessObject. Save and
    ''' Undo are enabled only while a row is being added or edited, the others only while idle.
    ''' </summary>
    Public Class MaintenanceFormToolStrip
        Inherits ToolStrip

        Private _BrowseDialog As BrowseDialog

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            AddButton("New", "Nuevo", Sub(form) form.Add())
            AddButton("Edit", "Editar", Sub(form) form.Edit())
            AddButton("Delete", "Eliminar", Sub(form) form.Delete())
            AddButton("Save", "Guardar", Sub(form) form.Save())
            AddButton("Undo", "Deshacer", Sub(form) form.Undo())
            AddButton("First", "Primero", Sub(form) form.PrimaryBusinessObject.MoveFirst())
            AddButton("Previous", "Anterior", Sub(form) form.PrimaryBusinessObject.MovePrevious())
            AddButton("Next", "Siguiente", Sub(form) form.PrimaryBusinessObject.MoveNext())
            AddButton("Last", "Último", Sub(form) form.PrimaryBusinessObject.MoveLast())
            AddButton("Browse", "Buscar", Sub(form) _BrowseDialog.ShowDialog())
            Items("Browse").Available = False
            EnableButtons(BusinessEditingState.Idle)
        End Sub

        Public Property ParentContainer() As ContainerControl
        Public Property UseAlternateThemeColors() As Boolean

        Public Property BrowseDialog() As BrowseDialog
            Get
                Return _BrowseDialog
            End Get
            Set(ByVal value As BrowseDialog)
                _BrowseDialog = value
                Items("Browse").Available = value IsNot Nothing
            End Set
        End Property

        Private Sub AddButton(ByVal name As String, ByVal text As String, ByVal action As Action(Of StandardForm))
            Dim button As New MaintenanceButton With {.Text = text, .Name = name}
            AddHandler button.Click, Sub()
                                         Dim form As StandardForm = CType(ParentContainer, StandardForm)
                                         action(form)
                                         EnableButtons(form.PrimaryBusinessObject.EditingState)
                                     End Sub
            Items.Add(button)
        End Sub

        ''' <summary>
        ''' Releases the buttons before the click is raised, as Windows Forms does: Mono raises
        ''' ItemClicked and Click while the button is still pressed, and releases it afterwards
        ''' only if it is still enabled.
        ''' </summary>
        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            For Each button As MaintenanceButton In Items.OfType(Of MaintenanceButton)()
                button.Released = True
            Next
            MyBase.OnMouseUp(e)
        End Sub

        Private Sub EnableButtons(ByVal state As BusinessEditingState)
            For Each item As ToolStripItem In Items
                item.Enabled = (state = BusinessEditingState.Idle) <> (item.Name = "Save" OrElse item.Name = "Undo")
            Next
        End Sub

        ''' <summary>
        ''' A toolbar button that is no longer Pressed once the mouse button is released.
        ''' </summary>
        Private Class MaintenanceButton
            Inherits ToolStripButton

            Public Released As Boolean

            Public Overrides ReadOnly Property Pressed() As Boolean
                Get
                    Return MyBase.Pressed AndAlso Not Released
                End Get
            End Property

            Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
                Released = False
                MyBase.OnMouseDown(e)
            End Sub

        End Class

    End Class

End Namespace
