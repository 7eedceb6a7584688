''' <summary>
''' What the Ticket de Producción screen does, each tried through the form as the program opens it.
''' </summary>
Public Class PantallaTests
    Implements IDisposable

    ''' <summary>
    ''' The field initializer runs for every test instance, so each test gets its own freshly opened
    ''' form, which Dispose closes when xUnit finishes the test.
    ''' </summary>
    Private ReadOnly form As Ticket_de_Produccion = Pantalla.Abrir()

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    <Fact>
    Public Sub AbreEnElPrimerTicketConSusNombres()
        ' The form opens on the first ticket, and the three name labels are looked up from the
        ' employee codes stored in that ticket rather than bound directly.
        Assert.Equal("101", form.NoTicket.Text)
        Assert.Equal("50", form.ProNeta.Text)
        Assert.Equal(#12/1/2026#, form.dFecTick.Value.Date)
        Assert.Equal("Robusto", form.DesMarc.Text)
        Assert.Equal("Juan Perez", form.NombreEmpunero.Text)
        Assert.Equal("Ana Gomez", form.NombrePegador.Text)
        Assert.Equal("Luis Diaz", form.NombreSupervisor.Text)
    End Sub

    <Fact>
    Public Sub LaBarraRecorreLosTicketsYRehaceLosNombres()
        ' Moving through the toolbar must refresh the looked-up brand and names along with the
        ' bound fields, so after Next the labels match the second ticket and after First the first
        ' one again.
        Pantalla.Pulsar(form, "Next")
        Assert.Equal("102", form.NoTicket.Text)
        Assert.Equal("Corona", form.DesMarc.Text)
        Assert.Equal("Ana Gomez", form.NombreEmpunero.Text)
        Assert.Equal("Juan Perez", form.NombreSupervisor.Text)
        Pantalla.Pulsar(form, "First")
        Assert.Equal("101", form.NoTicket.Text)
        Assert.Equal("Robusto", form.DesMarc.Text)
    End Sub

    <Fact>
    Public Sub UnClicEnLaBarraSueltaElBotonAntesDeActuar()
        Dim pulsado As New List(Of Boolean)
        Dim mensajes As New List(Of String)
        ' Records whether the first toolbar item still reports Pressed when ItemClicked fires, so
        ' expecting False for both clicks shows the button is released before the action runs.
        AddHandler form.MaintenanceFormToolStrip1.ItemClicked, Sub() pulsado.Add(form.MaintenanceFormToolStrip1.Items(0).Pressed)
        ' A message box that a click shows is noted and closed, so that the test goes on.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       ' Any other open form, such as a message box, would block
                                       ' Pulsar, so it is recorded and closed; ToArray copies the
                                       ' list first because closing a form changes OpenForms.
                                       For Each open As Form In Application.OpenForms.OfType(Of Form)().Where(Function(other) other IsNot form).ToArray()
                                           mensajes.Add(open.Text)
                                           open.Close()
                                       Next
                                   End Sub
            timer.Start()
            Pantalla.Pulsar(form, "New")
            ' New puts the business object into Adding, and the Undo that follows must bring it
            ' back to Idle without any message box appearing.
            Assert.Equal(MicroFour.StrataFrame.Business.BusinessEditingState.Adding, form.TicketProduccion1.EditingState)
            Pantalla.Pulsar(form, "Undo")
        End Using
        Assert.Equal({False, False}, pulsado)
        Assert.Empty(mensajes)
        Assert.Equal(MicroFour.StrataFrame.Business.BusinessEditingState.Idle, form.TicketProduccion1.EditingState)
    End Sub

    <Fact>
    Public Sub BuscarMuestraElTicketDelNumero()
        ' BuscarTicket looks up the number typed in NoTicket, and a number with no ticket clears
        ' the fields rather than keeping the ticket shown before.
        form.NoTicket.Text = "102"
        form.BuscarTicket.PerformClick()
        Assert.Equal("102", form.NoTicket.Text)
        Assert.Equal("Corona", form.DesMarc.Text)
        form.NoTicket.Text = "999"
        form.BuscarTicket.PerformClick()
        Assert.Equal("", form.NoTicket.Text)
        Assert.Equal("", form.ProNeta.Text)
    End Sub

    <Fact>
    Public Sub UnTicketNuevoSeLlenaYSeGuarda()
        Pantalla.Pulsar(form, "New")
        ' New defaults the ticket date to today and sets OwnerControl to NoTicket, whereas Edit
        ' further down sets it to ProNeta.
        Assert.Equal(Date.Today, form.dFecTick.Value.Date)
        Assert.Same(form.NoTicket, form.OwnerControl)
        form.NoTicket.Text = "103"
        ' Escribir leaves the field so its leave handling runs: an unknown brand code empties the
        ' description, while a known one fills it.
        Pantalla.Escribir(form.CodMarc, "99999", form.ProNeta)
        Assert.Equal("", form.DesMarc.Text)
        Pantalla.Escribir(form.CodMarc, "22222", form.ProNeta)
        Assert.Equal("Corona", form.DesMarc.Text)
        Pantalla.Escribir(form.nNumEmpu, "5", form.nNumPega)
        Assert.Equal("Luis Diaz", form.NombreEmpunero.Text)
        Pantalla.Escribir(form.nNumPega, "3", form.cNumSupe)
        Assert.Equal("Juan Perez", form.NombrePegador.Text)
        ' A supervisor number that is not found clears the name, and 7 is padded to six digits,
        ' 000007, before it is looked up and stored.
        Pantalla.Escribir(form.cNumSupe, "123", form.ProNeta)
        Assert.Equal("", form.NombreSupervisor.Text)
        Pantalla.Escribir(form.cNumSupe, "7", form.ProNeta)
        Assert.Equal("000007", form.cNumSupe.Text)
        Assert.Equal("Ana Gomez", form.NombreSupervisor.Text)
        form.ProNeta.Text = "80"
        ' Save stores the computer name, the employee codes found for the numbers typed (5 gives
        ' 000099, 3 gives 000042), an ARTICULO value that depends on the brand, and today for both
        ' dates.
        Pantalla.Pulsar(form, "Save")

        Dim guardado As DataRow = Consultar("SELECT * FROM TABA_TICKETS_PRODUCCION WHERE NUMTICK = @p0", 103).Rows(0)
        Assert.Equal(My.Computer.Name, guardado("PCNAME"))
        Assert.Equal("000099", guardado("CODEMPE"))
        Assert.Equal("000042", guardado("CODEMPP"))
        Assert.Equal("000007", guardado("NUMSUPE"))
        Assert.Equal("11-12-13-14567-18-19", guardado("ARTICULO"))
        Assert.Equal(80D, guardado("PRONETA"))
        Assert.Equal(Date.Today, CDate(guardado("FECHTRA")).Date)
        Assert.Equal(Date.Today, CDate(guardado("FECTICK")).Date)
        ' Searching for the new number confirms that the saved row reads back into the form.
        form.NoTicket.Text = "103"
        form.BuscarTicket.PerformClick()
        Assert.Equal("80", form.ProNeta.Text)

        ' A brand and a pegador that are not found, and no empuñero, leave their codes empty.
        Pantalla.Pulsar(form, "New")
        form.NoTicket.Text = "104"
        Pantalla.Escribir(form.CodMarc, "99999", form.ProNeta)
        ' An empty empuñero number, an unknown pegador number and an unknown brand each leave
        ' their stored value empty.
        Pantalla.Escribir(form.nNumEmpu, "", form.nNumPega)
        Pantalla.Escribir(form.nNumPega, "8", form.cNumSupe)
        Pantalla.Pulsar(form, "Save")
        guardado = Consultar("SELECT * FROM TABA_TICKETS_PRODUCCION WHERE NUMTICK = @p0", 104).Rows(0)
        Assert.Equal("", guardado("CODEMPE"))
        Assert.Equal("", guardado("CODEMPP"))
        Assert.Equal("", guardado("ARTICULO"))
    End Sub

    <Fact>
    Public Sub UnEmpuneroVaciadoNoCierraLaPantalla()
        Pantalla.Pulsar(form, "New")
        ' Emptying the field or typing something that is not a number, such as 1 5, must leave the
        ' form open, and a valid number afterwards is still looked up.
        Pantalla.Escribir(form.nNumEmpu, "", form.nNumPega)
        Assert.True(form.Visible)
        Pantalla.Escribir(form.nNumEmpu, "1 5", form.nNumPega)
        Assert.True(form.Visible)
        Pantalla.Escribir(form.nNumEmpu, "5", form.nNumPega)
        Assert.Equal("Luis Diaz", form.NombreEmpunero.Text)
    End Sub

    <Fact>
    Public Sub EditarGuardaODeshaceLosCambios()
        ' Edit moves OwnerControl to ProNeta; the first Save writes 75, and the second edit is
        ' undone, which restores 75 and makes the field read-only again.
        Pantalla.Pulsar(form, "Edit")
        Assert.Same(form.ProNeta, form.OwnerControl)
        Assert.Equal("Juan Perez", form.NombreEmpunero.Text)
        form.ProNeta.Text = "75"
        Pantalla.Pulsar(form, "Save")
        Assert.Equal(75D, Consultar("SELECT PRONETA FROM TABA_TICKETS_PRODUCCION WHERE NUMTICK = 101").Rows(0)(0))
        Pantalla.Pulsar(form, "Edit")
        form.ProNeta.Text = "90"
        Pantalla.Pulsar(form, "Undo")
        Assert.Equal("75", form.ProNeta.Text)
        Assert.True(form.ProNeta.ReadOnly)
    End Sub

    <Fact>
    Public Sub EliminarQuitaElTicket()
        ' Delete removes ticket 101 from the table, and the form then shows the remaining ticket.
        Pantalla.Pulsar(form, "Delete")
        Assert.Equal(0, Consultar("SELECT * FROM TABA_TICKETS_PRODUCCION WHERE NUMTICK = 101").Rows.Count)
        Assert.Equal("102", form.NoTicket.Text)
    End Sub

    <Fact>
    Public Sub LaBusquedaDeLaBarraEncuentraTickets()
        ' Each array is a control name followed by its text; PRONETA 6 lists nothing while 60
        ' lists one ticket, so that number is matched as a whole value, and choosing result 0
        ' loads ticket 102.
        Dim listados As List(Of Integer) = Pantalla.EnElDialogo(Sub() Pantalla.Pulsar(form, "Browse"), 0,
            {"NUMTICK", "102"}, {"CODMARC", "123"}, {"PRONETA", "6"}, {"PRONETA", "60"})
        Assert.Equal({1, 1, 0, 1}, listados)
        Assert.Equal("102", form.NoTicket.Text)
        Assert.Equal("Corona", form.DesMarc.Text)
    End Sub

    <Fact>
    Public Sub ElBotonDeMarcaPoneLaMarcaElegidaEnElTicket()
        Pantalla.Pulsar(form, "Edit")
        ' Button2 opens the brand search, where cor in desmarc and 2 in codmarc each list one
        ' brand; choosing it writes both code and description into the ticket, and Save stores the
        ' code.
        Dim listados As List(Of Integer) = Pantalla.EnElDialogo(Sub() form.Button2.PerformClick(), 0, {"desmarc", "cor"}, {"codmarc", "2"})
        Assert.Equal({1, 1}, listados)
        Assert.Equal("22222", form.CodMarc.Text)
        Assert.Equal("Corona", form.DesMarc.Text)
        Pantalla.Pulsar(form, "Save")
        Assert.Equal("22222", Consultar("SELECT CODMARC FROM TABA_TICKETS_PRODUCCION WHERE NUMTICK = 101").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub ElTecladoEscribeEnElUltimoCampoYEscCierra()
        Pantalla.Pulsar(form, "Edit")
        form.MedDiam.Focus()
        ' The keypad appends to the text already in the focused field, turning 6 into 612, btnBack
        ' removes the last character, and the bound MEDDIAM value follows the text.
        form.Uno.PerformClick()
        form.Dos.PerformClick()
        Assert.Equal("612", form.MedDiam.Text)
        form.btnBack.PerformClick()
        Assert.Equal("61", form.MedDiam.Text)
        Assert.Equal(61D, form.TicketProduccion1.MEDDIAM)
        ' Esc presses the form's CancelButton, btnCancelar.
        GetType(Form).GetMethod("ProcessDialogKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {Keys.Escape})
        Application.DoEvents()
        Assert.True(form.IsDisposed OrElse Not form.Visible)
    End Sub

End Class
