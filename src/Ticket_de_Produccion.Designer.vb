<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ticket_de_Produccion
    Inherits MicroFour.StrataFrame.UI.Windows.Forms.StandardForm

    'Form esreemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ticket_de_Produccion))
        Dim DetailWindowItem1 As MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem = New MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem
        Dim BrowseResultsPopulationSettings1 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseResultsPopulationSettings = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseResultsPopulationSettings
        Dim BrowseColumnItem4 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem
        Dim BrowseColumnItem5 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem
        Dim BrowseColumnItem6 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem
        Dim SearchFieldItem1 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
        Dim SearchFieldItem2 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
        Dim SearchFieldItem3 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
        Dim SearchFieldItem4 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
        Dim BrowseResultsPopulationSettings2 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseResultsPopulationSettings = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseResultsPopulationSettings
        Dim BrowseColumnItem1 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem
        Dim BrowseColumnItem2 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem
        Dim BrowseDialogLayoutSettings1 As MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialogLayoutSettings = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialogLayoutSettings
        Dim SearchFieldItem5 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
        Dim SearchFieldItem6 As MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem = New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem
        Me.GradientFormHeader1 = New MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader(Me.components)
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.ThemedGroupBox1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.dFecTick = New MicroFour.StrataFrame.UI.Windows.Forms.DateTimePicker
        Me.TicketProduccion1 = New TicketsFabrica.TicketProduccion(Me.components)
        Me.BuscarTicket = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.cNumSupe = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.nNumPega = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.nNumEmpu = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.NombreSupervisor = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.NombrePegador = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.NombreEmpunero = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Button2 = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.DesMarc = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.RadioButtonGroup1 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
        Me.RadioNormal = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.RadioUsa = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.Label12 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label11 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label10 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.RecPesc = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.RecDiam = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.Label9 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.MedPeso = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.RecDiac = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.RecMonm = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.RecConc = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.Label7 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label5 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label8 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.ProNeta = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.Label6 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.MedDiam = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.ThemedGroupBox5 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.Label4 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Label3 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.ThemedGroupBox4 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.ThemedGroupBox3 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.ThemedGroupBox2 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
        Me.TipoProduccion = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
        Me.rdoProduccion = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.rdoRerolado = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.ThemedContainer1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedContainer
        Me.btnBack = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.btnEnter = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Cero = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.btnCancelar = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Nueve = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Ocho = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.siete = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Seis = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Cinco = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Cuatro = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Tres = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Dos = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Uno = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.Label1 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.CodMarc = New MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
        Me.Label2 = New MicroFour.StrataFrame.UI.Windows.Forms.Label
        Me.Button1 = New MicroFour.StrataFrame.UI.Windows.Forms.Button
        Me.NoTicket = New MicroFour.StrataFrame.UI.Windows.Forms.Textbox
        Me.ThemedDetailWindow1 = New MicroFour.StrataFrame.UI.Windows.Forms.ThemedDetailWindow
        Me.MaintenanceFormToolStrip1 = New MicroFour.StrataFrame.UI.Windows.Forms.MaintenanceFormToolStrip
        Me.BuscarTickets = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialog(Me.components)
        Me.Cigarro1 = New TicketsFabrica.Cigarro(Me.components)
        Me.RadioButton7 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.RadioButton8 = New MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
        Me.BuscarCigarros = New MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialog(Me.components)
        Me.Empleado1 = New TicketsFabrica.Empleado(Me.components)
        Me.Puesto1 = New TicketsFabrica.Puesto(Me.components)
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.TopToolStripPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        CType(Me.ThemedGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThemedGroupBox1.SuspendLayout()
        Me.RadioButtonGroup1.SuspendLayout()
        CType(Me.ThemedGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemedGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemedGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThemedGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TipoProduccion.SuspendLayout()
        CType(Me.ThemedContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ThemedContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GradientFormHeader1
        '
        Me.GradientFormHeader1.DetailText = "Ingresar Información de la producción."
        Me.GradientFormHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GradientFormHeader1.Location = New System.Drawing.Point(0, 0)
        Me.GradientFormHeader1.Name = "GradientFormHeader1"
        Me.GradientFormHeader1.ParentContainer = Me
        Me.GradientFormHeader1.PropertyToLocalize = "Title"
        Me.GradientFormHeader1.Size = New System.Drawing.Size(803, 60)
        Me.GradientFormHeader1.TabIndex = 0
        Me.GradientFormHeader1.Title = "Ticket de Producción"
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ThemedGroupBox1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(803, 474)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStripContainer1.Location = New System.Drawing.Point(0, 60)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(803, 499)
        Me.ToolStripContainer1.TabIndex = 1
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.Controls.Add(Me.MaintenanceFormToolStrip1)
        '
        'ThemedGroupBox1
        '
        Me.ThemedGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThemedGroupBox1.Controls.Add(Me.dFecTick)
        Me.ThemedGroupBox1.Controls.Add(Me.BuscarTicket)
        Me.ThemedGroupBox1.Controls.Add(Me.cNumSupe)
        Me.ThemedGroupBox1.Controls.Add(Me.nNumPega)
        Me.ThemedGroupBox1.Controls.Add(Me.nNumEmpu)
        Me.ThemedGroupBox1.Controls.Add(Me.NombreSupervisor)
        Me.ThemedGroupBox1.Controls.Add(Me.NombrePegador)
        Me.ThemedGroupBox1.Controls.Add(Me.NombreEmpunero)
        Me.ThemedGroupBox1.Controls.Add(Me.Button2)
        Me.ThemedGroupBox1.Controls.Add(Me.DesMarc)
        Me.ThemedGroupBox1.Controls.Add(Me.RadioButtonGroup1)
        Me.ThemedGroupBox1.Controls.Add(Me.Label12)
        Me.ThemedGroupBox1.Controls.Add(Me.Label11)
        Me.ThemedGroupBox1.Controls.Add(Me.Label10)
        Me.ThemedGroupBox1.Controls.Add(Me.RecPesc)
        Me.ThemedGroupBox1.Controls.Add(Me.RecDiam)
        Me.ThemedGroupBox1.Controls.Add(Me.Label9)
        Me.ThemedGroupBox1.Controls.Add(Me.MedPeso)
        Me.ThemedGroupBox1.Controls.Add(Me.RecDiac)
        Me.ThemedGroupBox1.Controls.Add(Me.RecMonm)
        Me.ThemedGroupBox1.Controls.Add(Me.RecConc)
        Me.ThemedGroupBox1.Controls.Add(Me.Label7)
        Me.ThemedGroupBox1.Controls.Add(Me.Label5)
        Me.ThemedGroupBox1.Controls.Add(Me.Label8)
        Me.ThemedGroupBox1.Controls.Add(Me.ProNeta)
        Me.ThemedGroupBox1.Controls.Add(Me.Label6)
        Me.ThemedGroupBox1.Controls.Add(Me.MedDiam)
        Me.ThemedGroupBox1.Controls.Add(Me.ThemedGroupBox5)
        Me.ThemedGroupBox1.Controls.Add(Me.Label4)
        Me.ThemedGroupBox1.Controls.Add(Me.Label3)
        Me.ThemedGroupBox1.Controls.Add(Me.ThemedGroupBox4)
        Me.ThemedGroupBox1.Controls.Add(Me.ThemedGroupBox3)
        Me.ThemedGroupBox1.Controls.Add(Me.ThemedGroupBox2)
        Me.ThemedGroupBox1.Controls.Add(Me.TipoProduccion)
        Me.ThemedGroupBox1.Controls.Add(Me.ThemedContainer1)
        Me.ThemedGroupBox1.Controls.Add(Me.Label1)
        Me.ThemedGroupBox1.Controls.Add(Me.CodMarc)
        Me.ThemedGroupBox1.Controls.Add(Me.Label2)
        Me.ThemedGroupBox1.Controls.Add(Me.Button1)
        Me.ThemedGroupBox1.Controls.Add(Me.NoTicket)
        Me.ThemedGroupBox1.Controls.Add(Me.ThemedDetailWindow1)
        Me.ThemedGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.ThemedGroupBox1.Name = "ThemedGroupBox1"
        Me.ThemedGroupBox1.ParentContainer = Me
        Me.ThemedGroupBox1.Size = New System.Drawing.Size(802, 524)
        Me.ThemedGroupBox1.SpecialEffect = CType(1, MicroFour.StrataFrame.UI.Windows.Forms.ApplicationThemeEffects)
        Me.ThemedGroupBox1.TabIndex = 1
        Me.ThemedGroupBox1.Title = ""
        '
        'dFecTick
        '
        Me.dFecTick.BindingField = "FECTICK"
        Me.dFecTick.BusinessObject = Me.TicketProduccion1
        Me.dFecTick.BusinessObjectEvaluated = True
        Me.dFecTick.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dFecTick.Location = New System.Drawing.Point(207, 25)
        Me.dFecTick.Name = "dFecTick"
        Me.dFecTick.Size = New System.Drawing.Size(100, 20)
        Me.dFecTick.TabIndex = 1
        '
        'TicketProduccion1
        '
        Me.TicketProduccion1.ParentContainer = Me
        Me.TicketProduccion1.SynchronizingObject = Me
        '
        'BuscarTicket
        '
        Me.BuscarTicket.Location = New System.Drawing.Point(285, 0)
        Me.BuscarTicket.Name = "BuscarTicket"
        Me.BuscarTicket.ParentContainer = Me
        Me.BuscarTicket.Size = New System.Drawing.Size(75, 21)
        Me.BuscarTicket.TabIndex = 41
        Me.BuscarTicket.Text = "Buscar..."
        '
        'cNumSupe
        '
        Me.cNumSupe.BindingField = "NUMSUPE"
        Me.cNumSupe.BusinessObject = Me.TicketProduccion1
        Me.cNumSupe.BusinessObjectEvaluated = True
        Me.cNumSupe.DisabledBackColor = System.Drawing.Color.White
        Me.cNumSupe.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.cNumSupe.Location = New System.Drawing.Point(399, 74)
        Me.cNumSupe.Mask = "000000"
        Me.cNumSupe.Name = "cNumSupe"
        Me.cNumSupe.Size = New System.Drawing.Size(43, 20)
        Me.cNumSupe.TabIndex = 4
        '
        'nNumPega
        '
        Me.nNumPega.BindingField = "NUMPEGA"
        Me.nNumPega.BusinessObject = Me.TicketProduccion1
        Me.nNumPega.BusinessObjectEvaluated = True
        Me.nNumPega.DisabledBackColor = System.Drawing.Color.White
        Me.nNumPega.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.nNumPega.Location = New System.Drawing.Point(399, 48)
        Me.nNumPega.Mask = "000"
        Me.nNumPega.Name = "nNumPega"
        Me.nNumPega.Size = New System.Drawing.Size(31, 20)
        Me.nNumPega.TabIndex = 3
        '
        'nNumEmpu
        '
        Me.nNumEmpu.BindingField = "NUMEMPU"
        Me.nNumEmpu.BusinessObject = Me.TicketProduccion1
        Me.nNumEmpu.BusinessObjectEvaluated = True
        Me.nNumEmpu.DisabledBackColor = System.Drawing.Color.White
        Me.nNumEmpu.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.nNumEmpu.Location = New System.Drawing.Point(399, 25)
        Me.nNumEmpu.Mask = "000"
        Me.nNumEmpu.Name = "nNumEmpu"
        Me.nNumEmpu.Size = New System.Drawing.Size(31, 20)
        Me.nNumEmpu.TabIndex = 2
        '
        'NombreSupervisor
        '
        Me.NombreSupervisor.AutoSize = True
        Me.NombreSupervisor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombreSupervisor.IgnoreManageReadOnlyState = True
        Me.NombreSupervisor.Location = New System.Drawing.Point(449, 78)
        Me.NombreSupervisor.Name = "NombreSupervisor"
        Me.NombreSupervisor.ParentContainer = Me
        Me.NombreSupervisor.Size = New System.Drawing.Size(0, 15)
        Me.NombreSupervisor.TabIndex = 40
        '
        'NombrePegador
        '
        Me.NombrePegador.AutoSize = True
        Me.NombrePegador.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombrePegador.IgnoreManageReadOnlyState = True
        Me.NombrePegador.Location = New System.Drawing.Point(448, 53)
        Me.NombrePegador.Name = "NombrePegador"
        Me.NombrePegador.ParentContainer = Me
        Me.NombrePegador.Size = New System.Drawing.Size(0, 15)
        Me.NombrePegador.TabIndex = 39
        '
        'NombreEmpunero
        '
        Me.NombreEmpunero.AutoSize = True
        Me.NombreEmpunero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombreEmpunero.IgnoreManageReadOnlyState = True
        Me.NombreEmpunero.Location = New System.Drawing.Point(449, 27)
        Me.NombreEmpunero.Name = "NombreEmpunero"
        Me.NombreEmpunero.ParentContainer = Me
        Me.NombreEmpunero.Size = New System.Drawing.Size(0, 15)
        Me.NombreEmpunero.TabIndex = 38
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(122, 107)
        Me.Button2.Name = "Button2"
        Me.Button2.ParentContainer = Me
        Me.Button2.Size = New System.Drawing.Size(20, 21)
        Me.Button2.TabIndex = 36
        Me.Button2.Text = "..."
        '
        'DesMarc
        '
        Me.DesMarc.AutoSize = True
        Me.DesMarc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DesMarc.IgnoreManageReadOnlyState = True
        Me.DesMarc.Location = New System.Drawing.Point(146, 112)
        Me.DesMarc.Name = "DesMarc"
        Me.DesMarc.ParentContainer = Me
        Me.DesMarc.Size = New System.Drawing.Size(0, 13)
        Me.DesMarc.TabIndex = 35
        '
        'RadioButtonGroup1
        '
        Me.RadioButtonGroup1.BindingField = "STSTICK"
        Me.RadioButtonGroup1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RadioButtonGroup1.BusinessObject = Me.TicketProduccion1
        Me.RadioButtonGroup1.BusinessObjectEvaluated = True
        Me.RadioButtonGroup1.Controls.Add(Me.RadioNormal)
        Me.RadioButtonGroup1.Controls.Add(Me.RadioUsa)
        Me.RadioButtonGroup1.Location = New System.Drawing.Point(293, 136)
        Me.RadioButtonGroup1.Name = "RadioButtonGroup1"
        Me.RadioButtonGroup1.Size = New System.Drawing.Size(229, 32)
        Me.RadioButtonGroup1.TabIndex = 7
        Me.RadioButtonGroup1.Value = 1
        '
        'RadioNormal
        '
        Me.RadioNormal.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioNormal.Checked = True
        Me.RadioNormal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioNormal.Location = New System.Drawing.Point(8, 3)
        Me.RadioNormal.MyValue = 1
        Me.RadioNormal.MyValueInitialized = True
        Me.RadioNormal.Name = "RadioNormal"
        Me.RadioNormal.ParentContainer = Me
        Me.RadioNormal.Size = New System.Drawing.Size(96, 26)
        Me.RadioNormal.TabIndex = 0
        Me.RadioNormal.TabStop = True
        Me.RadioNormal.Text = "Normal"
        Me.RadioNormal.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RadioUsa
        '
        Me.RadioUsa.Appearance = System.Windows.Forms.Appearance.Button
        Me.RadioUsa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioUsa.Location = New System.Drawing.Point(117, 2)
        Me.RadioUsa.MyValue = 2
        Me.RadioUsa.MyValueInitialized = True
        Me.RadioUsa.Name = "RadioUsa"
        Me.RadioUsa.ParentContainer = Me
        Me.RadioUsa.Size = New System.Drawing.Size(96, 26)
        Me.RadioUsa.TabIndex = 1
        Me.RadioUsa.Text = "USA"
        Me.RadioUsa.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.IgnoreManageReadOnlyState = True
        Me.Label12.Location = New System.Drawing.Point(324, 78)
        Me.Label12.Name = "Label12"
        Me.Label12.ParentContainer = Me
        Me.Label12.Size = New System.Drawing.Size(71, 15)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Supervisor :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.IgnoreManageReadOnlyState = True
        Me.Label11.Location = New System.Drawing.Point(335, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.ParentContainer = Me
        Me.Label11.Size = New System.Drawing.Size(60, 15)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Pegador :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.IgnoreManageReadOnlyState = True
        Me.Label10.Location = New System.Drawing.Point(324, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.ParentContainer = Me
        Me.Label10.Size = New System.Drawing.Size(71, 15)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Empuñero :"
        '
        'RecPesc
        '
        Me.RecPesc.BindingField = "RECPESC"
        Me.RecPesc.BusinessObject = Me.TicketProduccion1
        Me.RecPesc.BusinessObjectEvaluated = True
        Me.RecPesc.DisabledBackColor = System.Drawing.Color.White
        Me.RecPesc.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.RecPesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecPesc.Location = New System.Drawing.Point(436, 394)
        Me.RecPesc.Mask = "0000"
        Me.RecPesc.Name = "RecPesc"
        Me.RecPesc.Size = New System.Drawing.Size(71, 24)
        Me.RecPesc.TabIndex = 13
        Me.RecPesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RecPesc.ValidatingType = GetType(Integer)
        '
        'RecDiam
        '
        Me.RecDiam.BindingField = "RECDIAM"
        Me.RecDiam.BusinessObject = Me.TicketProduccion1
        Me.RecDiam.BusinessObjectEvaluated = True
        Me.RecDiam.DisabledBackColor = System.Drawing.Color.White
        Me.RecDiam.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.RecDiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecDiam.Location = New System.Drawing.Point(371, 324)
        Me.RecDiam.Mask = "0000"
        Me.RecDiam.Name = "RecDiam"
        Me.RecDiam.Size = New System.Drawing.Size(71, 24)
        Me.RecDiam.TabIndex = 10
        Me.RecDiam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RecDiam.ValidatingType = GetType(Integer)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.IgnoreManageReadOnlyState = True
        Me.Label9.Location = New System.Drawing.Point(380, 398)
        Me.Label9.Name = "Label9"
        Me.Label9.ParentContainer = Me
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "Peso :"
        '
        'MedPeso
        '
        Me.MedPeso.BindingField = "MEDPESO"
        Me.MedPeso.BusinessObject = Me.TicketProduccion1
        Me.MedPeso.BusinessObjectEvaluated = True
        Me.MedPeso.DisabledBackColor = System.Drawing.Color.White
        Me.MedPeso.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.MedPeso.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MedPeso.Location = New System.Drawing.Point(425, 258)
        Me.MedPeso.Mask = "0000"
        Me.MedPeso.Name = "MedPeso"
        Me.MedPeso.Size = New System.Drawing.Size(71, 24)
        Me.MedPeso.TabIndex = 8
        Me.MedPeso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MedPeso.ValidatingType = GetType(Integer)
        '
        'RecDiac
        '
        Me.RecDiac.BindingField = "RECDIAC"
        Me.RecDiac.BusinessObject = Me.TicketProduccion1
        Me.RecDiac.BusinessObjectEvaluated = True
        Me.RecDiac.DisabledBackColor = System.Drawing.Color.White
        Me.RecDiac.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.RecDiac.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecDiac.Location = New System.Drawing.Point(283, 395)
        Me.RecDiac.Mask = "0000"
        Me.RecDiac.Name = "RecDiac"
        Me.RecDiac.Size = New System.Drawing.Size(71, 24)
        Me.RecDiac.TabIndex = 12
        Me.RecDiac.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RecDiac.ValidatingType = GetType(Integer)
        '
        'RecMonm
        '
        Me.RecMonm.BindingField = "RECMONM"
        Me.RecMonm.BusinessObject = Me.TicketProduccion1
        Me.RecMonm.BusinessObjectEvaluated = True
        Me.RecMonm.DisabledBackColor = System.Drawing.Color.White
        Me.RecMonm.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.RecMonm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecMonm.Location = New System.Drawing.Point(142, 324)
        Me.RecMonm.Mask = "0000"
        Me.RecMonm.Name = "RecMonm"
        Me.RecMonm.Size = New System.Drawing.Size(71, 24)
        Me.RecMonm.TabIndex = 9
        Me.RecMonm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RecMonm.ValidatingType = GetType(Integer)
        '
        'RecConc
        '
        Me.RecConc.BindingField = "RECCONC"
        Me.RecConc.BusinessObject = Me.TicketProduccion1
        Me.RecConc.BusinessObjectEvaluated = True
        Me.RecConc.DisabledBackColor = System.Drawing.Color.White
        Me.RecConc.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.RecConc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecConc.Location = New System.Drawing.Point(123, 394)
        Me.RecConc.Mask = "0000"
        Me.RecConc.Name = "RecConc"
        Me.RecConc.Size = New System.Drawing.Size(71, 24)
        Me.RecConc.TabIndex = 11
        Me.RecConc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.RecConc.ValidatingType = GetType(Integer)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.IgnoreManageReadOnlyState = True
        Me.Label7.Location = New System.Drawing.Point(204, 399)
        Me.Label7.Name = "Label7"
        Me.Label7.ParentContainer = Me
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Diametro :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.IgnoreManageReadOnlyState = True
        Me.Label5.Location = New System.Drawing.Point(264, 327)
        Me.Label5.Name = "Label5"
        Me.Label5.ParentContainer = Me
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Por Diametro :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.IgnoreManageReadOnlyState = True
        Me.Label8.Location = New System.Drawing.Point(22, 398)
        Me.Label8.Name = "Label8"
        Me.Label8.ParentContainer = Me
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Construcción :"
        '
        'ProNeta
        '
        Me.ProNeta.BindingField = "PRONETA"
        Me.ProNeta.BusinessObject = Me.TicketProduccion1
        Me.ProNeta.BusinessObjectEvaluated = True
        Me.ProNeta.DisabledBackColor = System.Drawing.Color.White
        Me.ProNeta.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.ProNeta.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProNeta.Location = New System.Drawing.Point(232, 203)
        Me.ProNeta.Mask = "000"
        Me.ProNeta.Name = "ProNeta"
        Me.ProNeta.Size = New System.Drawing.Size(71, 24)
        Me.ProNeta.TabIndex = 6
        Me.ProNeta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.IgnoreManageReadOnlyState = True
        Me.Label6.Location = New System.Drawing.Point(53, 327)
        Me.Label6.Name = "Label6"
        Me.Label6.ParentContainer = Me
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Por Monos :"
        '
        'MedDiam
        '
        Me.MedDiam.BindingField = "MEDDIAM"
        Me.MedDiam.BusinessObject = Me.TicketProduccion1
        Me.MedDiam.BusinessObjectEvaluated = True
        Me.MedDiam.DisabledBackColor = System.Drawing.Color.White
        Me.MedDiam.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.MedDiam.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MedDiam.Location = New System.Drawing.Point(196, 258)
        Me.MedDiam.Mask = "0000"
        Me.MedDiam.Name = "MedDiam"
        Me.MedDiam.Size = New System.Drawing.Size(71, 24)
        Me.MedDiam.TabIndex = 7
        Me.MedDiam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MedDiam.ValidatingType = GetType(Integer)
        '
        'ThemedGroupBox5
        '
        Me.ThemedGroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThemedGroupBox5.Location = New System.Drawing.Point(18, 365)
        Me.ThemedGroupBox5.Name = "ThemedGroupBox5"
        Me.ThemedGroupBox5.ParentContainer = Me
        Me.ThemedGroupBox5.Size = New System.Drawing.Size(510, 23)
        Me.ThemedGroupBox5.TabIndex = 24
        Me.ThemedGroupBox5.Title = "Rechazos en Control de Calidad"
        Me.ThemedGroupBox5.TitleFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.IgnoreManageReadOnlyState = True
        Me.Label4.Location = New System.Drawing.Point(290, 261)
        Me.Label4.Name = "Label4"
        Me.Label4.ParentContainer = Me
        Me.Label4.Size = New System.Drawing.Size(97, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Peso Oz x 50 Cig. :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.IgnoreManageReadOnlyState = True
        Me.Label3.Location = New System.Drawing.Point(33, 261)
        Me.Label3.Name = "Label3"
        Me.Label3.ParentContainer = Me
        Me.Label3.Size = New System.Drawing.Size(116, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Diametro Mm x 25 Cig :"
        '
        'ThemedGroupBox4
        '
        Me.ThemedGroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThemedGroupBox4.Location = New System.Drawing.Point(17, 295)
        Me.ThemedGroupBox4.Name = "ThemedGroupBox4"
        Me.ThemedGroupBox4.ParentContainer = Me
        Me.ThemedGroupBox4.Size = New System.Drawing.Size(510, 23)
        Me.ThemedGroupBox4.TabIndex = 20
        Me.ThemedGroupBox4.Title = "Rechazos en la Mesa Tabaquero"
        Me.ThemedGroupBox4.TitleFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ThemedGroupBox3
        '
        Me.ThemedGroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThemedGroupBox3.Location = New System.Drawing.Point(18, 232)
        Me.ThemedGroupBox3.Name = "ThemedGroupBox3"
        Me.ThemedGroupBox3.ParentContainer = Me
        Me.ThemedGroupBox3.Size = New System.Drawing.Size(510, 23)
        Me.ThemedGroupBox3.TabIndex = 18
        Me.ThemedGroupBox3.Title = "Medición En Control de Calidad"
        Me.ThemedGroupBox3.TitleFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ThemedGroupBox2
        '
        Me.ThemedGroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThemedGroupBox2.Location = New System.Drawing.Point(17, 178)
        Me.ThemedGroupBox2.Name = "ThemedGroupBox2"
        Me.ThemedGroupBox2.ParentContainer = Me
        Me.ThemedGroupBox2.Size = New System.Drawing.Size(510, 23)
        Me.ThemedGroupBox2.TabIndex = 17
        Me.ThemedGroupBox2.Title = "Cigarros Entregados a Control de Calidad"
        Me.ThemedGroupBox2.TitleFont = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'TipoProduccion
        '
        Me.TipoProduccion.BindingField = "PUESTRA"
        Me.TipoProduccion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TipoProduccion.BusinessObject = Me.TicketProduccion1
        Me.TipoProduccion.BusinessObjectEvaluated = True
        Me.TipoProduccion.Controls.Add(Me.rdoProduccion)
        Me.TipoProduccion.Controls.Add(Me.rdoRerolado)
        Me.TipoProduccion.Location = New System.Drawing.Point(17, 136)
        Me.TipoProduccion.Name = "TipoProduccion"
        Me.TipoProduccion.Size = New System.Drawing.Size(231, 32)
        Me.TipoProduccion.TabIndex = 6
        Me.TipoProduccion.Value = 1
        '
        'rdoProduccion
        '
        Me.rdoProduccion.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoProduccion.Checked = True
        Me.rdoProduccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoProduccion.Location = New System.Drawing.Point(8, 2)
        Me.rdoProduccion.MyValue = 1
        Me.rdoProduccion.MyValueInitialized = True
        Me.rdoProduccion.Name = "rdoProduccion"
        Me.rdoProduccion.ParentContainer = Me
        Me.rdoProduccion.Size = New System.Drawing.Size(104, 25)
        Me.rdoProduccion.TabIndex = 0
        Me.rdoProduccion.TabStop = True
        Me.rdoProduccion.Text = "Producción"
        Me.rdoProduccion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rdoRerolado
        '
        Me.rdoRerolado.Appearance = System.Windows.Forms.Appearance.Button
        Me.rdoRerolado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoRerolado.Location = New System.Drawing.Point(123, 2)
        Me.rdoRerolado.MyValue = 2
        Me.rdoRerolado.MyValueInitialized = True
        Me.rdoRerolado.Name = "rdoRerolado"
        Me.rdoRerolado.ParentContainer = Me
        Me.rdoRerolado.Size = New System.Drawing.Size(96, 26)
        Me.rdoRerolado.TabIndex = 1
        Me.rdoRerolado.Text = "Rerolado"
        Me.rdoRerolado.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ThemedContainer1
        '
        Me.ThemedContainer1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ThemedContainer1.Controls.Add(Me.btnBack)
        Me.ThemedContainer1.Controls.Add(Me.btnEnter)
        Me.ThemedContainer1.Controls.Add(Me.Cero)
        Me.ThemedContainer1.Controls.Add(Me.btnCancelar)
        Me.ThemedContainer1.Controls.Add(Me.Nueve)
        Me.ThemedContainer1.Controls.Add(Me.Ocho)
        Me.ThemedContainer1.Controls.Add(Me.siete)
        Me.ThemedContainer1.Controls.Add(Me.Seis)
        Me.ThemedContainer1.Controls.Add(Me.Cinco)
        Me.ThemedContainer1.Controls.Add(Me.Cuatro)
        Me.ThemedContainer1.Controls.Add(Me.Tres)
        Me.ThemedContainer1.Controls.Add(Me.Dos)
        Me.ThemedContainer1.Controls.Add(Me.Uno)
        Me.ThemedContainer1.Location = New System.Drawing.Point(552, 130)
        Me.ThemedContainer1.Name = "ThemedContainer1"
        Me.ThemedContainer1.ParentContainer = Me
        Me.ThemedContainer1.Size = New System.Drawing.Size(229, 297)
        Me.ThemedContainer1.TabIndex = 16
        Me.ThemedContainer1.Title = ""
        '
        'btnBack
        '
        Me.btnBack.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.Location = New System.Drawing.Point(75, 240)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.ParentContainer = Me
        Me.btnBack.Size = New System.Drawing.Size(79, 56)
        Me.btnBack.TabIndex = 12
        '
        'btnEnter
        '
        Me.btnEnter.BackgroundImage = CType(resources.GetObject("btnEnter.BackgroundImage"), System.Drawing.Image)
        Me.btnEnter.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnter.Location = New System.Drawing.Point(151, 187)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.ParentContainer = Me
        Me.btnEnter.Size = New System.Drawing.Size(79, 59)
        Me.btnEnter.TabIndex = 11
        '
        'Cero
        '
        Me.Cero.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cero.Image = CType(resources.GetObject("Cero.Image"), System.Drawing.Image)
        Me.Cero.Location = New System.Drawing.Point(76, 187)
        Me.Cero.Name = "Cero"
        Me.Cero.ParentContainer = Me
        Me.Cero.Size = New System.Drawing.Size(79, 59)
        Me.Cero.TabIndex = 10
        '
        'btnCancelar
        '
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.Location = New System.Drawing.Point(0, 187)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.ParentContainer = Me
        Me.btnCancelar.Size = New System.Drawing.Size(79, 59)
        Me.btnCancelar.TabIndex = 9
        '
        'Nueve
        '
        Me.Nueve.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nueve.Image = CType(resources.GetObject("Nueve.Image"), System.Drawing.Image)
        Me.Nueve.Location = New System.Drawing.Point(151, 138)
        Me.Nueve.Name = "Nueve"
        Me.Nueve.ParentContainer = Me
        Me.Nueve.Size = New System.Drawing.Size(79, 59)
        Me.Nueve.TabIndex = 8
        '
        'Ocho
        '
        Me.Ocho.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ocho.Image = CType(resources.GetObject("Ocho.Image"), System.Drawing.Image)
        Me.Ocho.Location = New System.Drawing.Point(76, 138)
        Me.Ocho.Name = "Ocho"
        Me.Ocho.ParentContainer = Me
        Me.Ocho.Size = New System.Drawing.Size(79, 59)
        Me.Ocho.TabIndex = 7
        Me.Ocho.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'siete
        '
        Me.siete.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.siete.Image = CType(resources.GetObject("siete.Image"), System.Drawing.Image)
        Me.siete.Location = New System.Drawing.Point(0, 138)
        Me.siete.Name = "siete"
        Me.siete.ParentContainer = Me
        Me.siete.Size = New System.Drawing.Size(79, 59)
        Me.siete.TabIndex = 6
        '
        'Seis
        '
        Me.Seis.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Seis.Image = CType(resources.GetObject("Seis.Image"), System.Drawing.Image)
        Me.Seis.Location = New System.Drawing.Point(151, 81)
        Me.Seis.Name = "Seis"
        Me.Seis.ParentContainer = Me
        Me.Seis.Size = New System.Drawing.Size(79, 59)
        Me.Seis.TabIndex = 5
        '
        'Cinco
        '
        Me.Cinco.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cinco.Image = CType(resources.GetObject("Cinco.Image"), System.Drawing.Image)
        Me.Cinco.Location = New System.Drawing.Point(76, 81)
        Me.Cinco.Name = "Cinco"
        Me.Cinco.ParentContainer = Me
        Me.Cinco.Size = New System.Drawing.Size(79, 59)
        Me.Cinco.TabIndex = 4
        '
        'Cuatro
        '
        Me.Cuatro.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cuatro.Image = CType(resources.GetObject("Cuatro.Image"), System.Drawing.Image)
        Me.Cuatro.Location = New System.Drawing.Point(-1, 81)
        Me.Cuatro.Name = "Cuatro"
        Me.Cuatro.ParentContainer = Me
        Me.Cuatro.Size = New System.Drawing.Size(79, 59)
        Me.Cuatro.TabIndex = 3
        '
        'Tres
        '
        Me.Tres.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tres.Image = CType(resources.GetObject("Tres.Image"), System.Drawing.Image)
        Me.Tres.Location = New System.Drawing.Point(151, 25)
        Me.Tres.Name = "Tres"
        Me.Tres.ParentContainer = Me
        Me.Tres.Size = New System.Drawing.Size(79, 59)
        Me.Tres.TabIndex = 2
        '
        'Dos
        '
        Me.Dos.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dos.Image = CType(resources.GetObject("Dos.Image"), System.Drawing.Image)
        Me.Dos.Location = New System.Drawing.Point(76, 25)
        Me.Dos.Name = "Dos"
        Me.Dos.ParentContainer = Me
        Me.Dos.Size = New System.Drawing.Size(79, 59)
        Me.Dos.TabIndex = 1
        '
        'Uno
        '
        Me.Uno.Font = New System.Drawing.Font("Calibri", 22.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Uno.Image = CType(resources.GetObject("Uno.Image"), System.Drawing.Image)
        Me.Uno.Location = New System.Drawing.Point(0, 25)
        Me.Uno.Name = "Uno"
        Me.Uno.ParentContainer = Me
        Me.Uno.Size = New System.Drawing.Size(79, 59)
        Me.Uno.TabIndex = 0
        Me.Uno.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.IgnoreManageReadOnlyState = True
        Me.Label1.Location = New System.Drawing.Point(157, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.ParentContainer = Me
        Me.Label1.Size = New System.Drawing.Size(47, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fecha :"
        '
        'CodMarc
        '
        Me.CodMarc.BindingField = "CODMARC"
        Me.CodMarc.BusinessObject = Me.TicketProduccion1
        Me.CodMarc.BusinessObjectEvaluated = True
        Me.CodMarc.DisabledBackColor = System.Drawing.Color.White
        Me.CodMarc.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.CodMarc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodMarc.Location = New System.Drawing.Point(62, 107)
        Me.CodMarc.Mask = "00000"
        Me.CodMarc.Name = "CodMarc"
        Me.CodMarc.Size = New System.Drawing.Size(58, 21)
        Me.CodMarc.TabIndex = 5
        Me.CodMarc.ValidatingType = GetType(Integer)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.IgnoreManageReadOnlyState = True
        Me.Label2.Location = New System.Drawing.Point(14, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.ParentContainer = Me
        Me.Label2.Size = New System.Drawing.Size(48, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Marca :"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(85, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.ParentContainer = Me
        Me.Button1.Size = New System.Drawing.Size(62, 60)
        Me.Button1.TabIndex = 3
        Me.Button1.TabStop = False
        '
        'NoTicket
        '
        Me.NoTicket.BindingEditable = True
        Me.NoTicket.BindingField = "NUMTICK"
        Me.NoTicket.BusinessObject = Me.TicketProduccion1
        Me.NoTicket.BusinessObjectEvaluated = True
        Me.NoTicket.Location = New System.Drawing.Point(151, 0)
        Me.NoTicket.Name = "NoTicket"
        Me.NoTicket.Size = New System.Drawing.Size(132, 20)
        Me.NoTicket.TabIndex = 0
        '
        'ThemedDetailWindow1
        '
        Me.ThemedDetailWindow1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ThemedDetailWindow1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DetailWindowItem1.Description = "No. Ticket :"
        DetailWindowItem1.Name = "DetailWindowItem1"
        DetailWindowItem1.Value = ""
        Me.ThemedDetailWindow1.Items.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.DetailWindowItem() {DetailWindowItem1})
        Me.ThemedDetailWindow1.Location = New System.Drawing.Point(-1, -1)
        Me.ThemedDetailWindow1.Name = "ThemedDetailWindow1"
        Me.ThemedDetailWindow1.ParentContainer = Me
        Me.ThemedDetailWindow1.Size = New System.Drawing.Size(803, 102)
        Me.ThemedDetailWindow1.TabIndex = 0
        Me.ThemedDetailWindow1.Text = "ThemedDetailWindow1"
        '
        'MaintenanceFormToolStrip1
        '
        Me.MaintenanceFormToolStrip1.AllowMerge = False
        Me.MaintenanceFormToolStrip1.BrowseDialog = Me.BuscarTickets
        Me.MaintenanceFormToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MaintenanceFormToolStrip1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaintenanceFormToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MaintenanceFormToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MaintenanceFormToolStrip1.Name = "MaintenanceFormToolStrip1"
        Me.MaintenanceFormToolStrip1.ParentContainer = Me
        Me.MaintenanceFormToolStrip1.Size = New System.Drawing.Size(803, 25)
        Me.MaintenanceFormToolStrip1.Stretch = True
        Me.MaintenanceFormToolStrip1.TabIndex = 0
        Me.MaintenanceFormToolStrip1.Text = "MaintenanceFormToolStrip1"
        Me.MaintenanceFormToolStrip1.UseAlternateThemeColors = True
        '
        'BuscarTickets
        '
        BrowseColumnItem4.ColumnHeaderText = "No. Ticket"
        BrowseColumnItem4.ColumnHeaderWidth = 80
        BrowseColumnItem4.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        BrowseColumnItem4.DefaultSort = System.Windows.Forms.SortOrder.None
        BrowseColumnItem4.FormatString = "{0}"
        BrowseColumnItem4.PopulationType = CType(0, MicroFour.StrataFrame.UI.ListViewColumnPopulationType)
        BrowseColumnItem4.RegExPattern = ""
        BrowseColumnItem4.RegExReplacementValue = ""
        BrowseColumnItem5.ColumnHeaderText = "Producción Neta"
        BrowseColumnItem5.ColumnHeaderWidth = 120
        BrowseColumnItem5.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        BrowseColumnItem5.DefaultSort = System.Windows.Forms.SortOrder.None
        BrowseColumnItem5.FormatString = "{1}"
        BrowseColumnItem5.PopulationType = CType(0, MicroFour.StrataFrame.UI.ListViewColumnPopulationType)
        BrowseColumnItem5.RegExPattern = ""
        BrowseColumnItem5.RegExReplacementValue = ""
        BrowseColumnItem6.ColumnHeaderText = "Cigarro"
        BrowseColumnItem6.ColumnHeaderWidth = 80
        BrowseColumnItem6.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        BrowseColumnItem6.DefaultSort = System.Windows.Forms.SortOrder.None
        BrowseColumnItem6.FormatString = "{2}"
        BrowseColumnItem6.PopulationType = CType(0, MicroFour.StrataFrame.UI.ListViewColumnPopulationType)
        BrowseColumnItem6.RegExPattern = ""
        BrowseColumnItem6.RegExReplacementValue = ""
        BrowseResultsPopulationSettings1.BrowseColumns.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem() {BrowseColumnItem4, BrowseColumnItem5, BrowseColumnItem6})
        BrowseResultsPopulationSettings1.DisplayFieldNames.AddRange(New String() {"NUMTICK", "PRONETA", "CODMARC"})
        Me.BuscarTickets.BrowseResultsLayout = BrowseResultsPopulationSettings1
        Me.BuscarTickets.BusinessObjectToPopulate = Me.TicketProduccion1
        Me.BuscarTickets.BusinessObjectType = "TicketsFabrica.TicketProduccion"
        SearchFieldItem1.AllowAdvanced = True
        SearchFieldItem1.DefaultSearchStyle = CType(8, MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes)
        SearchFieldItem1.EnumType = ""
        SearchFieldItem1.FieldLabelText = "No. Ticket"
        SearchFieldItem1.FieldMask = ""
        SearchFieldItem1.FieldName = "NUMTICK"
        SearchFieldItem1.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem1.InitiallyEnabled = True
        SearchFieldItem1.InitialValue = ""
        SearchFieldItem1.Key = "NUMTICK"
        SearchFieldItem1.PopulationDataSourceSettings = Nothing
        SearchFieldItem1.SecurityKey = ""
        SearchFieldItem1.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem1.TimeAction = CType(0, MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction)
        SearchFieldItem1.TopMostText = "<Not Used>"
        SearchFieldItem1.TopMostValue = "-1"
        SearchFieldItem1.Visible = True
        SearchFieldItem2.AllowAdvanced = True
        SearchFieldItem2.DefaultSearchStyle = CType(0, MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes)
        SearchFieldItem2.EnumType = ""
        SearchFieldItem2.FieldLabelText = "Cigarro"
        SearchFieldItem2.FieldMask = ""
        SearchFieldItem2.FieldName = "CODMARC"
        SearchFieldItem2.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem2.InitiallyEnabled = True
        SearchFieldItem2.InitialValue = ""
        SearchFieldItem2.Key = "CODMARC"
        SearchFieldItem2.PopulationDataSourceSettings = Nothing
        SearchFieldItem2.SecurityKey = ""
        SearchFieldItem2.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem2.TimeAction = CType(0, MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction)
        SearchFieldItem2.TopMostText = "<Not Used>"
        SearchFieldItem2.TopMostValue = "-1"
        SearchFieldItem2.Visible = True
        SearchFieldItem3.AllowAdvanced = True
        SearchFieldItem3.DefaultSearchStyle = CType(8, MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes)
        SearchFieldItem3.EnumType = ""
        SearchFieldItem3.FieldLabelText = "Producción Neta"
        SearchFieldItem3.FieldMask = ""
        SearchFieldItem3.FieldName = "PRONETA"
        SearchFieldItem3.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem3.InitiallyEnabled = True
        SearchFieldItem3.InitialValue = ""
        SearchFieldItem3.Key = "PRONETA"
        SearchFieldItem3.PopulationDataSourceSettings = Nothing
        SearchFieldItem3.SecurityKey = ""
        SearchFieldItem3.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem3.TimeAction = CType(0, MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction)
        SearchFieldItem3.TopMostText = "<Not Used>"
        SearchFieldItem3.TopMostValue = "-1"
        SearchFieldItem3.Visible = True
        SearchFieldItem4.AllowAdvanced = True
        SearchFieldItem4.DefaultSearchStyle = CType(8, MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes)
        SearchFieldItem4.EnumType = ""
        SearchFieldItem4.FieldLabelText = "Rechazos en Contrucción"
        SearchFieldItem4.FieldMask = ""
        SearchFieldItem4.FieldName = "RECCONC"
        SearchFieldItem4.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem4.InitiallyEnabled = True
        SearchFieldItem4.InitialValue = ""
        SearchFieldItem4.Key = "RECCONC"
        SearchFieldItem4.PopulationDataSourceSettings = Nothing
        SearchFieldItem4.SecurityKey = ""
        SearchFieldItem4.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem4.TimeAction = CType(0, MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction)
        SearchFieldItem4.TopMostText = "<Not Used>"
        SearchFieldItem4.TopMostValue = "-1"
        SearchFieldItem4.Visible = False
        Me.BuscarTickets.SearchFields.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem() {SearchFieldItem1, SearchFieldItem2, SearchFieldItem3, SearchFieldItem4})
        Me.BuscarTickets.SetFocusToResultsAfterSearch = True
        '
        'Cigarro1
        '
        Me.Cigarro1.DataSourceKey = "CigarrosII"
        Me.Cigarro1.ParentContainer = Me
        Me.Cigarro1.SynchronizingObject = Me
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Location = New System.Drawing.Point(0, 24)
        Me.RadioButton7.MyValue = 2
        Me.RadioButton7.MyValueInitialized = True
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.ParentContainer = Me
        Me.RadioButton7.Size = New System.Drawing.Size(104, 24)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.Text = "Option 2"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(0, 24)
        Me.RadioButton8.MyValue = 3
        Me.RadioButton8.MyValueInitialized = True
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.ParentContainer = Me
        Me.RadioButton8.Size = New System.Drawing.Size(104, 24)
        Me.RadioButton8.TabIndex = 2
        Me.RadioButton8.Text = "Option 2"
        '
        'BuscarCigarros
        '
        BrowseColumnItem1.ColumnHeaderText = "Código"
        BrowseColumnItem1.ColumnHeaderWidth = 80
        BrowseColumnItem1.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        BrowseColumnItem1.DefaultSort = System.Windows.Forms.SortOrder.None
        BrowseColumnItem1.FormatString = "{0}"
        BrowseColumnItem1.PopulationType = CType(0, MicroFour.StrataFrame.UI.ListViewColumnPopulationType)
        BrowseColumnItem1.RegExPattern = ""
        BrowseColumnItem1.RegExReplacementValue = ""
        BrowseColumnItem2.ColumnHeaderText = "Descripción"
        BrowseColumnItem2.ColumnHeaderWidth = 120
        BrowseColumnItem2.ColumnTextAlignment = System.Windows.Forms.HorizontalAlignment.Left
        BrowseColumnItem2.DefaultSort = System.Windows.Forms.SortOrder.None
        BrowseColumnItem2.FormatString = "{1}"
        BrowseColumnItem2.PopulationType = CType(0, MicroFour.StrataFrame.UI.ListViewColumnPopulationType)
        BrowseColumnItem2.RegExPattern = ""
        BrowseColumnItem2.RegExReplacementValue = ""
        BrowseResultsPopulationSettings2.BrowseColumns.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.BrowseColumnItem() {BrowseColumnItem1, BrowseColumnItem2})
        BrowseResultsPopulationSettings2.DisplayFieldNames.AddRange(New String() {"codmarc", "desmarc"})
        Me.BuscarCigarros.BrowseResultsLayout = BrowseResultsPopulationSettings2
        Me.BuscarCigarros.BusinessObjectToPopulate = Me.Cigarro1
        Me.BuscarCigarros.BusinessObjectType = "TicketsFabrica.Cigarro"
        BrowseDialogLayoutSettings1.AllowFormResize = True
        BrowseDialogLayoutSettings1.BottomPanelContents = CType(0, MicroFour.StrataFrame.UI.BrowseDialogLayoutType)
        BrowseDialogLayoutSettings1.FormSize = New System.Drawing.Size(720, 525)
        BrowseDialogLayoutSettings1.LeftSplitterDistance = 194
        BrowseDialogLayoutSettings1.ShowBottomPanel = True
        BrowseDialogLayoutSettings1.ShowSidePanel = False
        BrowseDialogLayoutSettings1.SidePanelContents = CType(2, MicroFour.StrataFrame.UI.BrowseDialogLayoutType)
        BrowseDialogLayoutSettings1.SideSplitterDistance = 450
        BrowseDialogLayoutSettings1.TopPanelContents = CType(1, MicroFour.StrataFrame.UI.BrowseDialogLayoutType)
        Me.BuscarCigarros.FormLayout = BrowseDialogLayoutSettings1
        SearchFieldItem5.AllowAdvanced = True
        SearchFieldItem5.DefaultSearchStyle = CType(0, MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes)
        SearchFieldItem5.EnumType = ""
        SearchFieldItem5.FieldLabelText = "Descripción"
        SearchFieldItem5.FieldMask = ""
        SearchFieldItem5.FieldName = "desmarc"
        SearchFieldItem5.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem5.InitiallyEnabled = True
        SearchFieldItem5.InitialValue = ""
        SearchFieldItem5.Key = "desmarc"
        SearchFieldItem5.PopulationDataSourceSettings = Nothing
        SearchFieldItem5.SecurityKey = ""
        SearchFieldItem5.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem5.TimeAction = CType(0, MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction)
        SearchFieldItem5.TopMostText = "<Not Used>"
        SearchFieldItem5.TopMostValue = "-1"
        SearchFieldItem5.Visible = True
        SearchFieldItem6.AllowAdvanced = True
        SearchFieldItem6.DefaultSearchStyle = CType(0, MicroFour.StrataFrame.UI.BrowseDialogAllSearchTypes)
        SearchFieldItem6.EnumType = ""
        SearchFieldItem6.FieldLabelText = "Código"
        SearchFieldItem6.FieldMask = ""
        SearchFieldItem6.FieldName = "codmarc"
        SearchFieldItem6.IgnoreInitialValueIfNotVisible = True
        SearchFieldItem6.InitiallyEnabled = True
        SearchFieldItem6.InitialValue = ""
        SearchFieldItem6.Key = "codmarc"
        SearchFieldItem6.PopulationDataSourceSettings = Nothing
        SearchFieldItem6.SecurityKey = ""
        SearchFieldItem6.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        SearchFieldItem6.TimeAction = CType(0, MicroFour.StrataFrame.UI.BrowseDialogDateTimeAction)
        SearchFieldItem6.TopMostText = "<Not Used>"
        SearchFieldItem6.TopMostValue = "-1"
        SearchFieldItem6.Visible = True
        Me.BuscarCigarros.SearchFields.AddRange(New MicroFour.StrataFrame.UI.Windows.Forms.SearchFieldItem() {SearchFieldItem5, SearchFieldItem6})
        Me.BuscarCigarros.SetFocusToResultsAfterSearch = True
        Me.BuscarCigarros.TickMarks = True
        '
        'Empleado1
        '
        Me.Empleado1.DataSourceKey = "Empleados"
        Me.Empleado1.ParentContainer = Me
        Me.Empleado1.SynchronizingObject = Me
        '
        'Puesto1
        '
        Me.Puesto1.DataSourceKey = "Puesto"
        Me.Puesto1.ParentContainer = Me
        Me.Puesto1.SynchronizingObject = Me
        '
        'Ticket_de_Produccion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnCancelar
        Me.ClientSize = New System.Drawing.Size(803, 559)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.GradientFormHeader1)
        Me.FocusControlOnAdd = Me.NoTicket
        Me.FocusControlOnEdit = Me.ProNeta
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Ticket_de_Produccion"
        Me.PrimaryBusinessObject = Me.TicketProduccion1
        Me.ShowInTaskbar = True
        Me.Text = ""
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        CType(Me.ThemedGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThemedGroupBox1.ResumeLayout(False)
        Me.ThemedGroupBox1.PerformLayout()
        Me.RadioButtonGroup1.ResumeLayout(False)
        CType(Me.ThemedGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemedGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemedGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThemedGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TipoProduccion.ResumeLayout(False)
        CType(Me.ThemedContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ThemedContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GradientFormHeader1 As MicroFour.StrataFrame.UI.Windows.Forms.GradientFormHeader
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents MaintenanceFormToolStrip1 As MicroFour.StrataFrame.UI.Windows.Forms.MaintenanceFormToolStrip
    Friend WithEvents ThemedDetailWindow1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedDetailWindow
    Friend WithEvents ThemedGroupBox1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents Button1 As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents NoTicket As MicroFour.StrataFrame.UI.Windows.Forms.Textbox
    Friend WithEvents Label1 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents ThemedContainer1 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedContainer
    Friend WithEvents Uno As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Seis As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Cinco As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Cuatro As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Tres As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Dos As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Nueve As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Ocho As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents siete As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents btnEnter As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Cero As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents btnCancelar As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Label2 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents CodMarc As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents TipoProduccion As MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
    Friend WithEvents rdoProduccion As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents rdoRerolado As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents ThemedGroupBox2 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents ProNeta As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents ThemedGroupBox4 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents RecDiam As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents RecMonm As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents Label5 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label6 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents ThemedGroupBox3 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents MedPeso As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents MedDiam As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents Label4 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label3 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents ThemedGroupBox5 As MicroFour.StrataFrame.UI.Windows.Forms.ThemedGroupBox
    Friend WithEvents RecPesc As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents Label9 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents RecDiac As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents RecConc As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents Label7 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label8 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents btnBack As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents Label10 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label12 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents Label11 As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents RadioButtonGroup1 As MicroFour.StrataFrame.UI.Windows.Forms.RadioButtonGroup
    Friend WithEvents RadioNormal As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents RadioUsa As MicroFour.StrataFrame.UI.Windows.Forms.RadioButton
    Friend WithEvents TicketProduccion1 As TicketsFabrica.TicketProduccion
    Friend WithEvents Cigarro1 As TicketsFabrica.Cigarro
    Friend WithEvents DesMarc As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents BuscarCigarros As MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialog
    Friend WithEvents Button2 As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents BuscarTickets As MicroFour.StrataFrame.UI.Windows.Forms.BrowseDialog
    Friend WithEvents Empleado1 As TicketsFabrica.Empleado
    Friend WithEvents Puesto1 As TicketsFabrica.Puesto
    Friend WithEvents NombreSupervisor As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents NombrePegador As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents NombreEmpunero As MicroFour.StrataFrame.UI.Windows.Forms.Label
    Friend WithEvents nNumEmpu As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents cNumSupe As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents nNumPega As MicroFour.StrataFrame.UI.Windows.Forms.MaskedTextbox
    Friend WithEvents BuscarTicket As MicroFour.StrataFrame.UI.Windows.Forms.Button
    Friend WithEvents dFecTick As MicroFour.StrataFrame.UI.Windows.Forms.DateTimePicker

End Class
