''' <summary>
''' Opens the Ticket de Producción screen as the program does and drives it by its controls.
''' </summary>
Friend Module Pantalla

    Public Function Abrir() As Ticket_de_Produccion
        BaseDePrueba.Preparar()
        Dim form As New Ticket_de_Produccion()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Clicks a toolbar button: New, Edit, Delete, Save, Undo, First, Previous, Next, Last or Browse.
    ''' The toolbar's own mouse handling takes it, as from a mouse moved onto the button, pressed
    ''' and released there.
    ''' </summary>
    Public Sub Pulsar(ByVal form As Ticket_de_Produccion, ByVal button As String)
        Dim toolbar As ToolStrip = form.MaintenanceFormToolStrip1
        Dim bounds As Drawing.Rectangle = toolbar.Items(button).Bounds
        Dim mouse As New MouseEventArgs(MouseButtons.Left, 1, bounds.X + bounds.Width \ 2, bounds.Y + bounds.Height \ 2, 0)
        For Each handler As String In {"OnMouseMove", "OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(toolbar, {mouse})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Types into a field and leaves it for the next one, as a user does.
    ''' </summary>
    Public Sub Escribir(ByVal field As Control, ByVal text As String, ByVal siguiente As Control)
        field.Focus()
        field.Text = text
        siguiente.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Searches the browse dialog that opens next: fills its inputs, presses Search, chooses the
    ''' result at the index and presses OK. Gives the rows that each search listed.
    ''' </summary>
    Public Function EnElDialogo(ByVal abrir As Action, ByVal elegido As Integer, ByVal ParamArray busquedas()() As String) As List(Of Integer)
        Dim listados As New List(Of Integer)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(open) open.Text = "Buscar" AndAlso open.Visible)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   Dim results As ListView = CType(dialog.Controls("Results"), ListView)
                                   For Each busqueda As String() In busquedas
                                       For Each input As TextBox In dialog.Controls.OfType(Of TextBox)()
                                           input.Text = ""
                                       Next
                                       For index As Integer = 0 To busqueda.Length - 1 Step 2
                                           dialog.Controls(busqueda(index)).Text = busqueda(index + 1)
                                       Next
                                       CType(dialog.Controls("Search"), Button).PerformClick()
                                       listados.Add(results.Items.Count)
                                   Next
                                   results.Items(elegido).Selected = True
                                   CType(dialog.Controls("OK"), Button).PerformClick()
                               End Sub
        timer.Start()
        abrir()
        timer.Dispose()
        Application.DoEvents()
        Return listados
    End Function

End Module
