<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes TicketsFabrica.db from db/schema.sql in a new current folder, with two brands, three staff
''' members, a post and two tickets, and registers the program's data sources as its start does.
''' </summary>
Friend Module BaseDePrueba

    ''' <summary>
    ''' Each call makes a new folder under the temp path, named by a fresh GUID, and makes it the
    ''' current directory. The relative "Data Source=TicketsFabrica.db" in Abrir therefore points at
    ''' a new file there, so no test sees another's rows. The current directory is process-wide,
    ''' which is why the assembly attribute turns off parallel tests.
    ''' </summary>
    Public Sub Preparar()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "TicketsFabrica.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Dim schema As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test binaries' folder until a db/schema.sql is found beside it. At the
        ' root, GetDirectoryName returns Nothing and Path.Combine then throws.
        While Not File.Exists(Path.Combine(schema, "db", "schema.sql"))
            schema = Path.GetDirectoryName(schema)
        End While
        Using connection As DbConnection = Abrir()
            ' The whole schema script is passed as one command text with no parameters.
            Ejecutar(connection, File.ReadAllText(Path.Combine(schema, "db", "schema.sql")))
            Dim marcas As String() = {"codmarc", "desmarc", "exa_01_02", "exa_03_04", "exa_05_06", "exa_07_11", "exa_12_13", "exa_14_15"}
            Insertar(connection, "spmarcf0", marcas, "12345", "Robusto", "01", "02", "03", "04567", "08", "09")
            Insertar(connection, "spmarcf0", marcas, "22222", "Corona", "11", "12", "13", "14567", "18", "19")
            Dim personal As String() = {"cod_emp", "apellido", "nombre", "nummesa"}
            Insertar(connection, "personal", personal, "000042", "Perez", "Juan", 3)
            Insertar(connection, "personal", personal, "000007", "Gomez", "Ana", 4)
            Insertar(connection, "personal", personal, "000099", "Diaz", "Luis", 5)
            Insertar(connection, "sppuesf0", {"codpues", "despues", "puestra"}, 1, "Empuñero", "1")
            ' Each column pairs with a value by position, since Insertar names the values @p0, @p1
            ' ... in order. The tickets' CODMARC and staff codes refer to the brands and staff
            ' rows inserted above.
            Dim tickets As String() = {"NUMTICK", "FECTICK", "NUMEMPU", "CODEMPE", "NUMPEGA", "CODEMPP", "NUMSUPE", "CODMARC", "ARTICULO", "PRONETA",
                "RECCONC", "RECPESC", "RECDIAC", "RECMONM", "RECDIAM", "MEDDIAM", "MEDPESO", "NUMRUED", "PUESTRA", "NOMUSUA", "HORATRA", "FECHTRA",
                "STSTICK", "STSEXAC", "PCNAME"}
            Insertar(connection, "TABA_TICKETS_PRODUCCION", tickets, 101, #12/1/2026 8:00:00 AM#, 3, "000042", 4, "000007", "000099", "12345",
                "01-02-03-04567-08-09", 50, 1, 2, 3, 4, 5, 6, 7, 0, 1, "", "", #12/1/2026 8:00:00 AM#, 1, "", "")
            Insertar(connection, "TABA_TICKETS_PRODUCCION", tickets, 102, #12/2/2026 8:00:00 AM#, 4, "000007", 3, "000042", "000042", "22222",
                "11-12-13-14567-18-19", 60, 1, 2, 3, 4, 5, 6, 7, 0, 2, "", "", #12/2/2026 8:00:00 AM#, 2, "", "")
        End Using
        AppMain.RegistrarOrigenesDeDatos()
    End Sub

    ''' <summary>
    ''' The rows that a query with @p0, @p1 ... parameters returns from the test database.
    ''' </summary>
    Public Function Consultar(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        ' Values bind by position: Consultar("SELECT * FROM personal WHERE nummesa = @p0", 3)
        ' binds 3 to @p0. Load reads every row before the reader and connection are disposed on
        ' return.
        Using connection As DbConnection = Abrir(), command As DbCommand = Comando(connection, sql, values), reader As DbDataReader = command.ExecuteReader()
            Dim rows As New DataTable()
            rows.Load(reader)
            Return rows
        End Using
    End Function

    Private Function Abrir() As DbConnection
        Dim connection As DbConnection = DbProviderFactories.GetFactory("Mono.Data.Sqlite").CreateConnection()
        connection.ConnectionString = "Data Source=TicketsFabrica.db"
        connection.Open()
        Return connection
    End Function

    Private Sub Insertar(ByVal connection As DbConnection, ByVal table As String, ByVal columns() As String, ByVal ParamArray values() As Object)
        ' For three values this yields @p0, @p1, @p2, the same names Comando gives the parameters.
        ' The table and column names go into the SQL text as they are, so only the values are
        ' parameters.
        Dim names As IEnumerable(Of String) = Enumerable.Range(0, values.Length).Select(Function(index) "@p" & index)
        Ejecutar(connection, "INSERT INTO " & table & " (" & String.Join(", ", columns) & ") VALUES (" & String.Join(", ", names) & ")", values)
    End Sub

    Private Sub Ejecutar(ByVal connection As DbConnection, ByVal sql As String, ByVal ParamArray values() As Object)
        Using command As DbCommand = Comando(connection, sql, values)
            command.ExecuteNonQuery()
        End Using
    End Sub

    Private Function Comando(ByVal connection As DbConnection, ByVal sql As String, ByVal values() As Object) As DbCommand
        Dim command As DbCommand = connection.CreateCommand()
        command.CommandText = sql
        ' Values are assigned as given. Unlike the data layer's CreateCommand, a Nothing here is
        ' not turned into DBNull.Value.
        For index As Integer = 0 To values.Length - 1
            Dim parameter As DbParameter = command.CreateParameter()
            parameter.ParameterName = "@p" & index
            parameter.Value = values(index)
            command.Parameters.Add(parameter)
        Next
        Return command
    End Function

End Module
