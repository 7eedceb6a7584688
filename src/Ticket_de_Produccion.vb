' Runs a data-entry form for production tickets, filling Cigarro1, Empleado1 and TicketProduccion1
' from their full tables when it opens. Fields can be typed with the keyboard or with an on-screen
' numeric keypad. Each field's Enter or Click handler records the focused control inside
' ThemedGroupBox1, and the keypad buttons then append a digit to that control or remove its last
' character. When a brand, table or supervisor field loses focus, or the ticket is navigated or
' starts editing, the code seeks Cigarro1 or Empleado1 and fills the description and name labels.
' BeforeSave then copies the derived employee codes, padded supervisor number, article string,
' machine name and time onto the ticket row.
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.UI.Windows.Forms.StandardForm
Imports MicroFour.StrataFrame.UI.Windows.Forms

Public Class Ticket_de_Produccion


    Private Sub Ticket_de_Produccion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All three business objects are loaded in full so that the later Seek calls search rows
        ' already held in memory.
        Cigarro1.FillAll()
        Me.Empleado1.FillAll()
        Me.TicketProduccion1.FillAll()
        ' Starting focus on NoTicket raises its Enter handler, so the keypad has a target control
        ' from the start.
        NoTicket.Select()
    End Sub

    Private Sub Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub Uno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Uno.Click
        AsignarTeclasaControles("1")
    End Sub

    Private Sub Dos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Dos.Click
        AsignarTeclasaControles("2")
    End Sub

    Private Sub Tres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tres.Click
        AsignarTeclasaControles("3")
    End Sub

    Private Sub Cuatro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cuatro.Click
        AsignarTeclasaControles("4")
    End Sub

    Private Sub Cinco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cinco.Click
        AsignarTeclasaControles("5")
    End Sub

    Private Sub Seis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Seis.Click
        AsignarTeclasaControles("6")
    End Sub

    Private Sub siete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles siete.Click
        AsignarTeclasaControles("7")
    End Sub

    Private Sub Ocho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ocho.Click
        AsignarTeclasaControles("8")
    End Sub

    Private Sub Nueve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nueve.Click
        AsignarTeclasaControles("9")
    End Sub

    Private Sub Cero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cero.Click
        AsignarTeclasaControles("0")
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' The "B" key is the keypad's backspace; AsignarTeclasaControles treats it as a special
        ' case instead of appending it.
        AsignarTeclasaControles("B")
    End Sub

    Private Sub NoTicket_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NoTicket.MouseClick
        ' Selecting all of the text lets the next keyboard entry replace the whole value; keypad
        ' digits are still appended to the end.
        NoTicket.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub NoTicket_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoTicket.Enter
        AsignarControlActivo()
    End Sub

    Private Sub Marca_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodMarc.Enter
        CodMarc.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub Marca_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CodMarc.MouseClick
        CodMarc.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub Marca_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodMarc.GotFocus
        ' GotFocus only selects the text and does not change the keypad target, which is set by
        ' the Enter and MouseClick handlers.
        CodMarc.SelectAll()
    End Sub

    Private Sub ProNeta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProNeta.Click
        ProNeta.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub ProNeta_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProNeta.Enter
        ProNeta.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub ProNeta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProNeta.GotFocus
        ProNeta.SelectAll()
    End Sub

    Private Sub MedDiam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedDiam.Click
        MedDiam.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub MedDiam_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedDiam.Enter
        MedDiam.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub MedDiam_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedDiam.GotFocus
        MedDiam.SelectAll()
    End Sub

    Private Sub MedPeso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedPeso.Click
        MedPeso.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub MedPeso_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles MedPeso.Enter
        MedPeso.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecMonm_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecMonm.Enter
        RecMonm.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecMonm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecMonm.Click
        RecMonm.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecDiam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecDiam.Click
        RecDiam.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecDiam_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecDiam.Enter
        RecDiam.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecConc_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecConc.Enter
        RecConc.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecConc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecConc.Click
        RecConc.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecDiac_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecDiac.Enter
        RecDiac.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecDiac_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecDiac.Click
        RecDiac.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecPesc_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecPesc.Enter
        RecPesc.SelectAll()
        AsignarControlActivo()
    End Sub

    Private Sub RecPesc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RecPesc.Click
        RecPesc.SelectAll()
        AsignarControlActivo()
    End Sub

    Public Property OwnerControl As System.Windows.Forms.Control
        Get
            ' Reads the group box's own ActiveControl, so only a control inside ThemedGroupBox1
            ' can become the keypad target.
            Return ThemedGroupBox1.ActiveControl
        End Get
        Set(value As System.Windows.Forms.Control)
            ThemedGroupBox1.ActiveControl = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the keypad target. It stays Nothing until AsignarControlActivo first runs, and every
    ''' keypad action writes through it.
    ''' </summary>
    Friend oControlActivo As System.Windows.Forms.Control
    ''' <summary>
    ''' Needs oControlActivo to have been set by one of the field handlers. An empty cNumber does
    ''' nothing.
    ''' </summary>
    Private Sub AsignarTeclasaControles(ByVal cNumber As String)
        If cNumber.Length > 0 Then
            If cNumber = "B" Then
                If Len(Trim(oControlActivo.Text)) > 0 Then
                    ' Backspace keeps the first Len(Trim(text)) - 1 characters. For example, "125"
                    ' becomes "12", and "45  " trims to a length of 2 and so becomes "4". Trailing
                    ' blanks are therefore dropped together with the last real character.
                    oControlActivo.Text = Mid(oControlActivo.Text, 1, Len(Trim(oControlActivo.Text)) - 1)
                    ' Selecting the control again puts focus back on the field, because clicking
                    ' the keypad button took focus away from it.
                    oControlActivo.Select()
                End If
            Else
                ' Digits are appended as text. For example, "12" followed by the 3 key gives
                ' "123", with no length or range check.
                oControlActivo.Text = oControlActivo.Text & cNumber
                oControlActivo.Select()
            End If
        End If

    End Sub

    Private Sub AsignarControlActivo()
        oControlActivo = Me.OwnerControl
        ' Focus is set here so that the field just clicked stays active while the user moves on to
        ' the keypad.
        oControlActivo.Select()
    End Sub

    Private Sub MaintenanceFormToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MaintenanceFormToolStrip1.ItemClicked
        ' Only when the first toolbar item reports Pressed does this show a message box. The
        ' labels below are cleared for any toolbar item that is clicked.
        If Me.MaintenanceFormToolStrip1.Items.Item(0).Pressed = True Then
            MessageBox.Show("Panama ... Panama ...")
        End If
        ' The lookup labels are not bound to the ticket, so a toolbar action such as a new record
        ' or undo would otherwise leave the old names on screen.
        LimpiarDatosPantalla()
    End Sub
    Private Sub CodMarc_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodMarc.LostFocus

        ' An empty brand code leaves DesMarc as it is. BuscarDescripcionCigarro makes the same
        ' check again.
        If CodMarc.Text.Length > 0 Then
            BuscarDescripcionCigarro(CodMarc.Text)
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' After OK, the code and description come from whichever row Cigarro1 is positioned on
        ' once the dialog has closed.
        If Me.BuscarCigarros.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CodMarc.Text = Cigarro1.codmarc
            DesMarc.Text = Cigarro1.desmarc
        End If
    End Sub

    Private Sub BuscarDescripcionCigarro(ByVal cCodigoCigarro As String)

        If cCodigoCigarro.Length > 0 Then
            ' The code is joined into the filter without quotes, so what matches depends on how
            ' Seek reads "codmarc=" followed by the raw text. When no row matches, the description
            ' is blanked.
            If Cigarro1.Seek("codmarc=" & cCodigoCigarro) = True Then
                DesMarc.Text = Cigarro1.desmarc
            Else
                DesMarc.Text = ""
            End If
            refresh()
        End If

    End Sub
    Private Sub BuscarNombreEmpuPega(ByVal nNumMesa As String, ByVal cEmpunerooPegador As String)

        ' An empty table number, or one left with a gap in its mask ("1 5"), is not looked up.
        If IsNumeric(nNumMesa) Then

            ' The flag chooses which label to fill: "E" fills the empuñero name and "P" fills the
            ' pegador name. Any other flag changes nothing.
            If cEmpunerooPegador = "E" Then
                If Me.Empleado1.Seek("nummesa=" & nNumMesa) = True Then
                    ' The name is built as the trimmed first name, one space, then the trimmed
                    ' surname.
                    Me.NombreEmpunero.Text = Me.Empleado1.nombre.Trim & " " & Me.Empleado1.apellido.Trim
                Else
                    Me.NombreEmpunero.Text = ""
                End If
            ElseIf cEmpunerooPegador = "P" Then
                If Me.Empleado1.Seek("nummesa=" & nNumMesa) = True Then
                    Me.NombrePegador.Text = Me.Empleado1.nombre.Trim & " " & Me.Empleado1.apellido.Trim
                Else
                    Me.NombrePegador.Text = ""
                End If
            End If

        End If

    End Sub

    Private Function BuscarNombreEmpleado(ByVal cCodigo As String) As String
        Dim cPadLeft As String
        Dim cNombreCompleto As String = ""

        If cCodigo.Length > 0 Then
            ' Blanks are trimmed before padding. For example, " 42 " becomes "42" and then
            ' "000042", and that padded value is written back into cNumSupe. A code that is
            ' already 6 or more characters long is not changed by PadLeft.
            cPadLeft = LTrim(RTrim(cCodigo))
            cPadLeft = cPadLeft.PadLeft(6, "0"c)
            cNumSupe.Text = cPadLeft
            If Me.Empleado1.Seek("cod_emp=" & cPadLeft) = True Then
                cNombreCompleto = Me.Empleado1.nombre.Trim & " " & Me.Empleado1.apellido.Trim
            Else
                ' A code with no matching employee returns "", and so does empty input, because
                ' cNombreCompleto starts as "".
                cNombreCompleto = ""
            End If
        End If

        Return cNombreCompleto

    End Function
    Private Sub cNumSupe_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cNumSupe.LostFocus
        ' This call also reformats cNumSupe.Text into its zero-padded form as a side effect.
        NombreSupervisor.Text = BuscarNombreEmpleado(cNumSupe.Text)

    End Sub

    Private Sub nNumEmpu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nNumEmpu.LostFocus
        BuscarNombreEmpuPega(nNumEmpu.Text, "E")
    End Sub

    Private Sub nNumPega_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nNumPega.LostFocus
        BuscarNombreEmpuPega(nNumPega.Text, "P")
    End Sub
    ''' <summary>
    ''' Only the four lookup labels are cleared. The entry fields themselves are left alone.
    ''' </summary>
    Private Sub LimpiarDatosPantalla()
        DesMarc.Text = ""
        NombrePegador.Text = ""
        NombreEmpunero.Text = ""
        NombreSupervisor.Text = ""
    End Sub

    ''' <summary>
    ''' Clears the lookup labels and then rebuilds them from the bound fields. This also repositions
    ''' Cigarro1 on the ticket's brand.
    ''' </summary>
    Private Sub ActualizarDatosDePantalla()
        LimpiarDatosPantalla()
        ' Each lookup moves Empleado1 or Cigarro1 to the matched row, so the object's position
        ' afterwards reflects the last lookup that was run.
        BuscarNombreEmpuPega(nNumEmpu.Text, "E")
        BuscarNombreEmpuPega(nNumPega.Text, "P")
        NombreSupervisor.Text = BuscarNombreEmpleado(cNumSupe.Text)
        BuscarDescripcionCigarro(CodMarc.Text)
    End Sub

    Private Sub BuscarTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarTicket.Click
        ' Val reads the leading number in the text, so " 0042 " loads ticket "42", "12abc" loads
        ' "12", and non-numeric text loads "0".
        TicketProduccion1.FillByNoTicket(CStr(Val(NoTicket.Text.Trim)))
    End Sub
    ''' <summary>
    ''' Stamps the machine name and save time on the ticket. It also turns the empuñero and pegador
    ''' table numbers into employee codes by seeking Empleado1 on nummesa; a table number that is
    ''' empty, or that no employee has, gives an empty code.
    ''' </summary>
    Private Sub TicketProduccion1_BeforeSave(ByVal e As MicroFour.StrataFrame.Data.BeforeSaveUndoEventArgs) Handles TicketProduccion1.BeforeSave

        Me.TicketProduccion1.PCNAME = My.Computer.Name

        ' The nummesa lookup is done again here rather than read from the labels, so the saved
        ' code matches the current table number even if that field never lost focus.
        If IsNumeric(nNumEmpu.Text) AndAlso Me.Empleado1.Seek("nummesa=" & nNumEmpu.Text) = True Then
            Me.TicketProduccion1.CODEMPE = Me.Empleado1.cod_emp
        Else
            Me.TicketProduccion1.CODEMPE = ""
        End If
        If IsNumeric(nNumPega.Text) AndAlso Me.Empleado1.Seek("nummesa=" & nNumPega.Text) = True Then
            Me.TicketProduccion1.CODEMPP = Me.Empleado1.cod_emp
        Else
            Me.TicketProduccion1.CODEMPP = ""
        End If
        ' Unlike BuscarNombreEmpleado, this pads without trimming first. For example, "42" is
        ' stored as "000042", but "42 " would be padded as-is.
        Me.TicketProduccion1.NUMSUPE = cNumSupe.Text.PadLeft(6, "0"c)
        ' ARTICULO is built from the row of this ticket's brand, which Cigarro1 is positioned on
        ' here; a brand code that is not found gives an empty ARTICULO.
        If CodMarc.Text.Length > 0 AndAlso Me.Cigarro1.Seek("codmarc=" & CodMarc.Text) = True Then
            ' ARTICULO joins the six exa_ segments with hyphens in the order shown, giving five
            ' hyphens in total.
            Me.TicketProduccion1.ARTICULO = Me.Cigarro1.exa_01_02 & "-" & Me.Cigarro1.exa_03_04 & "-" _
            & Me.Cigarro1.exa_05_06 & "-" & Me.Cigarro1.exa_07_11 & "-" & Me.Cigarro1.exa_12_13 & "-" & Me.Cigarro1.exa_14_15
        Else
            Me.TicketProduccion1.ARTICULO = ""
        End If

        ' FECHTRA records the moment of saving, while dFecTick is set when the record is added.
        Me.TicketProduccion1.FECHTRA = Now()

    End Sub

    Private Sub TicketProduccion1_AfterAddNew(ByVal e As System.EventArgs) Handles TicketProduccion1.AfterAddNew
        ' Only the displayed ticket date is stamped, and it uses the current culture's text form
        ' of Now.
        dFecTick.Text = CStr(Now())
        Me.Refresh()
    End Sub

    Private Sub TicketProduccion1_Navigated(ByVal e As MicroFour.StrataFrame.Business.NavigatedEventArgs) Handles TicketProduccion1.Navigated
        ' After each move to another ticket, the unbound name and description labels are rebuilt
        ' from the new row's codes.
        ActualizarDatosDePantalla()
    End Sub

    Private Sub TicketProduccion1_EditingStateChanged(ByVal e As MicroFour.StrataFrame.Business.EditingStateChangedEventArgs) Handles TicketProduccion1.EditingStateChanged
        ' Only the change into Editing triggers a rebuild. Other state changes leave the labels as
        ' they are.
        If e.EditingState = BusinessEditingState.Editing Then
            ActualizarDatosDePantalla()
        End If
    End Sub
End Class
