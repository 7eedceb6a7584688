''' <summary>
''' The program's start: registers the data sources, then opens the Ticket de Producción screen.
''' </summary>
Public Module AppMain

    ''' <summary>
    ''' Each business object's DataSourceKey, with the name of its connection string in App.config.
    ''' </summary>
    Private ReadOnly DataSources As New Dictionary(Of String, String) From {
        {"", "Tickets"},
        {"CigarrosII", "CigarrosII"},
        {"Empleados", "Empleados"},
        {"Puesto", "Puesto"}}

    <STAThread()> _
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)
        RegistrarOrigenesDeDatos()
        Application.Run(New Ticket_de_Produccion())
    End Sub

    Public Sub RegistrarOrigenesDeDatos()
        For Each source As KeyValuePair(Of String, String) In DataSources
            Dim settings As ConnectionStringSettings = ConfigurationManager.ConnectionStrings(source.Value)
            MicroFour.StrataFrame.Data.DataLayer.AddDataSource(source.Key, settings.ProviderName, settings.ConnectionString)
        Next
    End Sub

End Module
