Imports System.Runtime.Serialization.Formatters.Binary
Imports MicroFour.StrataFrame.Business

Public Class ObjetosDeNegocioTests

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so this constructor runs
    ''' BaseDePrueba.Preparar before each test and every count below starts from the same rows.
    ''' </summary>
    Public Sub New()
        BaseDePrueba.Preparar()
    End Sub

    <Fact>
    Public Sub LasRutinasDeMarcasPersonalYPuestosTraenSusFilas()
        ' Each of the three objects here is pointed at a named DataSourceKey, while the
        ' TicketProduccion objects in the later tests are filled without one.
        Dim cigarros As New Cigarro() With {.DataSourceKey = "CigarrosII"}
        cigarros.FillAll()
        Assert.Equal(2, cigarros.CurrentDataTable.Rows.Count)
        ' With only two rows present, FillTop100 must give the same count as FillAll.
        cigarros.FillTop100()
        Assert.Equal(2, cigarros.CurrentDataTable.Rows.Count)
        ' A fill replaces the rows it had, so two rows become one, and field properties such as
        ' desmarc then read that remaining row.
        cigarros.FillByCodMarc("22222")
        Assert.Equal(1, cigarros.CurrentDataTable.Rows.Count)
        Assert.Equal("Corona", cigarros.desmarc)

        Dim empleados As New Empleado() With {.DataSourceKey = "Empleados"}
        empleados.FillAll()
        Assert.Equal(3, empleados.CurrentDataTable.Rows.Count)
        ' After a fill, field properties read the first row, so nummesa here is the first
        ' employee's value.
        Assert.Equal(3D, empleados.nummesa)

        Dim puestos As New Puesto() With {.DataSourceKey = "Puesto"}
        puestos.FillAll()
        Assert.Equal("Empuñero", puestos.despues)
    End Sub

    <Fact>
    Public Sub LasRutinasDeTicketsTraenSusFilas()
        Dim tickets As New TicketProduccion()
        tickets.FillAll()
        Assert.Equal(2, tickets.CurrentDataTable.Rows.Count)
        Assert.Equal(#12/1/2026 8:00:00 AM#, tickets.FECTICK)
        tickets.FillTop100()
        Assert.Equal(2, tickets.CurrentDataTable.Rows.Count)
        tickets.FillByNoTicket("102")
        Assert.Equal(60D, tickets.PRONETA)
        ' A number with no ticket leaves the table empty, so CurrentRow is Nothing instead of the
        ' row found before.
        tickets.FillByNoTicket("999")
        Assert.Null(tickets.CurrentRow)
    End Sub

    <Fact>
    Public Sub SeekVaALaPrimeraFilaQueCoincideOSeQuedaDondeEstaba()
        Dim empleados As New Empleado() With {.DataSourceKey = "Empleados"}
        empleados.FillAll()
        ' Seek takes a filter expression, moves to the first row that matches it and returns True.
        Assert.True(empleados.Seek("cod_emp=000099"))
        Assert.Equal("Luis", empleados.nombre)
        ' A Seek with no match returns False and leaves the position where it was, so the name
        ' read before is still current.
        Assert.False(empleados.Seek("nummesa=9"))
        Assert.Equal("Luis", empleados.nombre)
    End Sub

    <Fact>
    Public Sub UnTicketSerializadoConservaSusFilasYSuPosicion()
        Dim tickets As New TicketProduccion()
        tickets.FillAll()
        ' MoveNext is done first so that the position kept through BinaryFormatter differs from
        ' the first row that a fresh object would stand on.
        tickets.MoveNext()
        Dim copia As TicketProduccion
        Using stream As New MemoryStream()
            Dim formatter As New BinaryFormatter()
            formatter.Serialize(stream, tickets)
            stream.Position = 0
            copia = CType(formatter.Deserialize(stream), TicketProduccion)
        End Using
        Assert.Equal(2, copia.CurrentDataTable.Rows.Count)
        Assert.Equal(102, copia.NUMTICK)
        ' Stepping back from the second row to the first shows that both rows came through in
        ' their order.
        copia.MovePrevious()
        Assert.Equal(101, copia.NUMTICK)
    End Sub

    ''' <summary>
    ''' A ticket with a rule that net production must be positive.
    ''' </summary>
    Private Class TicketConRegla
        Inherits TicketProduccion

        Public Sub New()
            ' The handler runs when the current row is checked before a save, and adds a broken
            ' rule keyed by field name when net production is zero or less.
            AddHandler CheckRulesOnCurrentRow, Sub() If PRONETA <= 0 Then AddBrokenRule(TicketProduccionFieldNames.PRONETA, "debe ser mayor que cero")
        End Sub

    End Class

    <Fact>
    Public Sub UnaReglaRotaOBeforeSaveCanceladoImpidenGuardar()
        Dim tickets As New TicketConRegla()
        tickets.FillAll()
        tickets.Add()
        ' A freshly added row does not pass the rule, so Save returns False, and the single broken
        ' rule reads as the field name, a colon and the message.
        Assert.False(tickets.Save())
        Assert.Equal("PRONETA: debe ser mayor que cero", Assert.Single(tickets.BrokenRules))

        tickets.PRONETA = 10
        ' With the rule now met, cancelling BeforeSave is the only thing that stops the save, and
        ' the table still holding two rows shows nothing was written.
        AddHandler tickets.BeforeSave, Sub(e) e.Cancel = True
        Assert.False(tickets.Save())
        Assert.Equal(2, Consultar("SELECT * FROM TABA_TICKETS_PRODUCCION").Rows.Count)
    End Sub

    <Fact>
    Public Sub DeshacerUnTicketNuevoLoQuita()
        Dim tickets As New TicketProduccion()
        tickets.FillAll()
        tickets.Add()
        Assert.Equal(3, tickets.CurrentDataTable.Rows.Count)
        ' Undo on an added row removes it rather than blanking it, returns to Idle and leaves the
        ' position on the last remaining ticket.
        tickets.Undo()
        Assert.Equal(2, tickets.CurrentDataTable.Rows.Count)
        Assert.Equal(BusinessEditingState.Idle, tickets.EditingState)
        Assert.Equal(102, tickets.NUMTICK)
    End Sub

    <Fact>
    Public Sub SinClavePrimariaNoSeActualizaNiSeElimina()
        Dim empleados As New Empleado() With {.DataSourceKey = "Empleados"}
        empleados.FillAll()
        empleados.Edit()
        empleados.nombre = "Juana"
        ' Both Save after an edit and DeleteCurrentRow throw InvalidOperationException for this
        ' object, and the query shows the stored name is unchanged.
        Assert.Throws(Of InvalidOperationException)(Function() empleados.Save())
        Assert.Throws(Of InvalidOperationException)(Sub() empleados.DeleteCurrentRow())
        Assert.Equal("Juan", Consultar("SELECT nombre FROM personal WHERE cod_emp = @p0", "000042").Rows(0)(0))
    End Sub

End Class
