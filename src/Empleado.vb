Imports System.ComponentModel
Imports MicroFour.StrataFrame.Business
Imports MicroFour.StrataFrame.UI.Windows.Forms

''' <summary>
''' Business object for dbo.personal, with one typed property per column and Shared tables that
''' describe each column to the base class.
''' </summary>
<Serializable()> _
Public Class Empleado
    Inherits BusinessLayer

#Region " Component Designer generated code "

    ''' <summary>
    ''' Stays Nothing unless designer code creates components, which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger treat this method as non-user code, so with Just My
    ''' Code on it is stepped over rather than into.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose( ByVal disposing As Boolean )
        ' Owned components are released only on an explicit Dispose call, not on a call where
        ' disposing is False.
        If disposing Then
            ' InitializeComponent is empty and nothing in this class assigns components, so as
            ' written this test is False and nothing is disposed at this level.
            If Not (components Is Nothing) Then
                ' Disposing the container also disposes every component that was added to it, so
                ' those components must not be used after this call.
                components.Dispose()
            End If
        End If

        ' The base Dispose runs whether or not disposing is True.
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Private Sub InitializeComponent()
    End Sub

#End Region

    ''' <summary>
    ''' Hidden keeps the designer from writing this property into generated code, and
    ''' Browsable(False) keeps it off the property grid. Both accessors pass straight through to the
    ''' base.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public Overrides Property RequiredFields() As RequiredFieldsCollection
        Get
            ' The getter and setter share one store in the base, so whatever is assigned through
            ' this property is what the next read returns. The override only changes how designers
            ' and the property grid treat it.
            Return MyBase.RequiredFields
        End Get
        Set
            MyBase.RequiredFields = Value
        End Set
    End Property

    ''' <summary>
    ''' Same pass-through as RequiredFields, hidden from the designer and the property grid in the
    ''' same way.
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public Overrides Property ParentRelationship() As IBusinessParentRelationship
        Get
            ' Reads and writes go to the same base store as any code using BusinessLayer directly,
            ' so the attributes above change only how designers and the property grid see it.
            Return MyBase.ParentRelationship
        End Get
        Set
            MyBase.ParentRelationship = Value
        End Set
    End Property

    ''' <summary>
    ''' Each name is wrapped in square brackets, the SQL Server delimiter, so the string can stand
    ''' as a column list in query text even where a column name clashes with a keyword. It is
    ''' Protected, so only this class and its base can read it.
    ''' </summary>
    Protected Overrides ReadOnly Property AllFieldNames() As String
        Get
            ' This list names the same 22 columns, in the same order, as CreateTableSchema and
            ' EmpleadoFieldNames, and the three must be kept in step.
            Return "[cod_emp],[apellido],[nombre],[fec_retiro],[nomespo],[apeespo],[traespo],[trabuno],[trabdos],[trabtre],[finiuno],[ffinuno],[finidos],[ffindos],[finitre],[ffintre],[puestra],[nummesa],[cod_aux],[cod_comp],[tip_nom],[cod_sup]"
        End Get
    End Property

    ''' <summary>
    ''' The database key is a fixed string, so every Empleado reports the same database whatever
    ''' instance or form created it.
    ''' </summary>
    Public Overrides ReadOnly Property Database() As String
        Get
            Return "CIDAV"
        End Get
    End Property

    ''' <summary>
    ''' This array is Shared and created once, so every instance returns the same array object.
    ''' </summary>
    Private Shared _PrimaryKeyFields() As String = {}
    ''' <summary>
    ''' The Shared array is empty, so this property returns a zero-length array for every instance.
    ''' No column name from AllFieldNames appears in it.
    ''' </summary>
    Public Overrides ReadOnly Property PrimaryKeyFields() As String()
        Get
            Return _PrimaryKeyFields
        End Get
    End Property

    ''' <summary>
    ''' TableName gives only the bare table name. The schema part comes from TableSchema, so the two
    ''' together name dbo.personal.
    ''' </summary>
    Public Overrides ReadOnly Property TableName() As String
        Get
            ' FillAll writes this table name into its own query text, so a change here does not
            ' carry over to it.
            Return "personal"
        End Get
    End Property

    ''' <summary>
    ''' Kept apart from TableName, so the schema could change without touching the table name.
    ''' FillAll uses neither of them.
    ''' </summary>
    Public Overrides ReadOnly Property TableSchema() As String
        Get
            Return "dbo"
        End Get
    End Property

#Region "Table Schema"

    ''' <summary>
    ''' Each call builds a new array of new DataColumn objects, so callers never share columns. Only
    ''' the name and type are set, which leaves the DataColumn defaults in place: AllowDBNull is
    ''' True and MaxLength is -1, even where _FieldLengths gives a length.
    ''' </summary>
    Protected Overrides Function CreateTableSchema() As System.Data.DataColumn()
        ' Dim columns(21) makes 22 slots, indexes 0 to 21, one per column. Adding a column means
        ' raising this bound, because writing past it throws IndexOutOfRangeException. Keep the
        ' column order the same as in AllFieldNames and EmpleadoFieldNames.
        Dim columns(21) As System.Data.DataColumn
        ' Index 0 is cod_emp, matching enum value 0 and the first entry of every Shared table. Its
        ' length of 6 lives only in _FieldLengths, not on this DataColumn.
        columns(0) = New System.Data.DataColumn("cod_emp", GetType(System.String))
        columns(1) = New System.Data.DataColumn("apellido", GetType(System.String))
        columns(2) = New System.Data.DataColumn("nombre", GetType(System.String))
        ' Index 3 is the first of the seven DateTime columns. Its _FieldDbTypes entry is Date and
        ' its native code is 133.
        columns(3) = New System.Data.DataColumn("fec_retiro", GetType(System.DateTime))
        columns(4) = New System.Data.DataColumn("nomespo", GetType(System.String))
        columns(5) = New System.Data.DataColumn("apeespo", GetType(System.String))
        columns(6) = New System.Data.DataColumn("traespo", GetType(System.String))
        columns(7) = New System.Data.DataColumn("trabuno", GetType(System.String))
        columns(8) = New System.Data.DataColumn("trabdos", GetType(System.String))
        columns(9) = New System.Data.DataColumn("trabtre", GetType(System.String))
        ' Indexes 10 to 15 are six DateTime columns in a row, each listed with DbType Date, length
        ' 0 and native code 133 in the Shared tables.
        columns(10) = New System.Data.DataColumn("finiuno", GetType(System.DateTime))
        columns(11) = New System.Data.DataColumn("ffinuno", GetType(System.DateTime))
        columns(12) = New System.Data.DataColumn("finidos", GetType(System.DateTime))
        columns(13) = New System.Data.DataColumn("ffindos", GetType(System.DateTime))
        columns(14) = New System.Data.DataColumn("finitre", GetType(System.DateTime))
        columns(15) = New System.Data.DataColumn("ffintre", GetType(System.DateTime))
        ' Indexes 16, 17, 19 and 20 are the four Decimal columns. No precision or scale is set on
        ' them here or in any Shared table.
        columns(16) = New System.Data.DataColumn("puestra", GetType(System.Decimal))
        columns(17) = New System.Data.DataColumn("nummesa", GetType(System.Decimal))
        ' cod_aux at index 18 is a string column placed between the decimal columns, so column
        ' order does not follow type groups. A new column must go into each list at the same
        ' position.
        columns(18) = New System.Data.DataColumn("cod_aux", GetType(System.String))
        columns(19) = New System.Data.DataColumn("cod_comp", GetType(System.Decimal))
        columns(20) = New System.Data.DataColumn("tip_nom", GetType(System.Decimal))
        ' Index 21 is the upper bound that Dim columns(21) allows, and it matches enum value 21
        ' for cod_sup.
        columns(21) = New System.Data.DataColumn("cod_sup", GetType(System.String))
        ' Every slot from 0 to 21 has been assigned by this point. A slot that was skipped would
        ' be returned as Nothing inside the array.
        Return columns
    End Function

#End Region

#Region "Base Overrides"

    ''' <summary>
    ''' The enum overload names a field without a string, so a renamed member shows up as a build
    ''' error at the caller. The string overload stays for names outside the enum.
    ''' </summary>
    Protected Overloads Sub AddBrokenRule(ByVal Field As EmpleadoFieldNames, ByVal ErrorMessage As String)
        ' The enum member itself is handed to the base, not its name as text. The enum type
        ' decides which base overload receives it.
        MyBase.AddBrokenRule(Field, ErrorMessage)
    End Sub

    ''' <summary>
    ''' This overload takes any string, so a misspelled field name compiles and is passed to the
    ''' base as written.
    ''' </summary>
    Protected Overloads Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
        MyBase.AddBrokenRule(FieldName, ErrorMessage)
    End Sub

    ''' <summary>
    ''' The ByKey variants pass a message key instead of message text. Every overload here forwards
    ''' to the base unchanged.
    ''' </summary>
    Protected Overloads Sub AddBrokenRuleByKey(ByVal Field As EmpleadoFieldNames, ByVal ErrorMessageKey As String)
        ' Same pattern as the enum AddBrokenRule overload, but the second argument is a key, not
        ' the text shown to the user.
        MyBase.AddBrokenRuleByKey(Field, ErrorMessageKey)
    End Sub

    ''' <summary>
    ''' As with the string AddBrokenRule overload, the field name is not checked against
    ''' AllFieldNames or _FieldEnums here.
    ''' </summary>
    Protected Overloads Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
        MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
    End Sub

    ''' <summary>
    ''' Assigned once in the Shared constructor. The getter hands out this same List object, so a
    ''' change made through one instance's AllFieldsList is seen by every instance.
    ''' </summary>
    Private Shared _AllFieldsList As List(Of String)
    Public Overrides ReadOnly Property AllFieldsList() As List(Of String)
        Get
            Return _AllFieldsList
        End Get
    End Property

    ''' <summary>
    ''' Holds 22 entries, keyed by the bare column name without brackets, each giving the DbType
    ''' recorded for that column.
    ''' </summary>
    Private Shared _FieldDbTypes As Dictionary(Of String, Data.DbType)
    ''' <summary>
    ''' Returns the Shared dictionary itself, not a copy, as do the other field-table properties in
    ''' this region.
    ''' </summary>
    Public Overrides ReadOnly Property FieldDbTypes() As Dictionary(Of String, Data.DbType)
        Get
            Return _FieldDbTypes
        End Get
    End Property

    ''' <summary>
    ''' Keyed by column name and mapping to the EmpleadoFieldNames member of the same spelling. It
    ''' is the only field table that also has a CUSTOM_FIELD key.
    ''' </summary>
    Private Shared _FieldEnums As BusinessLayerFieldEnumDictionary
    Public Overrides ReadOnly Property FieldEnums() As BusinessLayerFieldEnumDictionary
        Get
            Return _FieldEnums
        End Get
    End Property

    ''' <summary>
    ''' Gives a character length for each of the 11 string columns and 0 for each of the 11 date and
    ''' decimal columns.
    ''' </summary>
    Private Shared _FieldLengths As Dictionary(Of String, Integer)
    Public Overrides ReadOnly Property FieldLengths() As Dictionary(Of String, Integer)
        Get
            Return _FieldLengths
        End Get
    End Property

    ''' <summary>
    ''' Integer type codes keyed by column name. Every column of the same .NET type shares one code.
    ''' </summary>
    Private Shared _FieldNativeDbTypes As Dictionary(Of String, Integer)
    Public Overrides ReadOnly Property FieldNativeDbTypes() As Dictionary(Of String, Integer)
        Get
            Return _FieldNativeDbTypes
        End Get
    End Property

    ''' <summary>
    ''' The Shared constructor creates this dictionary with no entries, so a lookup by any field
    ''' name finds no permission key.
    ''' </summary>
    Private Shared _FieldPermissionKeys As Dictionary(Of String, String)
    Public Overrides ReadOnly Property FieldPermissionKeys() As Dictionary(Of String, String)
        Get
            Return _FieldPermissionKeys
        End Get
    End Property

#End Region

#Region " Field Names "

    ''' <summary>
    ''' DescriptionAttribute holds the raw column name, the same text used as the CurrentRow key
    ''' below. Column index 0, enum value 0: AnsiString, length 6, native code 201.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("cod_emp")> _
    Public Property cod_emp() As String
        Get
            ' Reads and writes go straight to CurrentRow with no checks, and nothing here enforces
            ' the length of 6 in _FieldLengths. CType does not accept DBNull, so reading a column
            ' that holds NULL throws InvalidCastException. The same holds for every string
            ' property below.
            Return CType(CurrentRow("cod_emp"), String)
        End Get
        Set(ByVal Value As String)
            ' The value goes into whichever row CurrentRow points at when the setter runs, so the
            ' caller must have moved to the intended row first.
            CurrentRow("cod_emp") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 1, enum value 1: AnsiString, length 20, native code 201 in the Shared tables.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("apellido")> _
    Public Property apellido() As String
        Get
            Return CType(CurrentRow("apellido"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("apellido") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 2, enum value 2: AnsiString, length 20, native code 201.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("nombre")> _
    Public Property nombre() As String
        Get
            Return CType(CurrentRow("nombre"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("nombre") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 3, enum value 3: DateTime property with DbType Date, length 0, native code 133.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("fec_retiro")> _
    Public Property fec_retiro() As System.DateTime
        Get
            ' A NULL date throws InvalidCastException here instead of returning a default value.
            ' This applies to all seven date properties.
            Return CType(CurrentRow("fec_retiro"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            ' The whole DateTime, time of day included, is written to the row. Only the
            ' _FieldDbTypes entry says Date.
            CurrentRow("fec_retiro") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 4, enum value 4: AnsiString, length 20, native code 201.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("nomespo")> _
    Public Property nomespo() As String
        Get
            Return CType(CurrentRow("nomespo"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("nomespo") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 5, enum value 5: AnsiString, length 20, native code 201.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("apeespo")> _
    Public Property apeespo() As String
        Get
            Return CType(CurrentRow("apeespo"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("apeespo") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 6, enum value 6: AnsiString, length 25, native code 201. It is the first of
    ''' four 25-length columns.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("traespo")> _
    Public Property traespo() As String
        Get
            Return CType(CurrentRow("traespo"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("traespo") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 7, enum value 7: AnsiString, length 25, native code 201.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("trabuno")> _
    Public Property trabuno() As String
        Get
            Return CType(CurrentRow("trabuno"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("trabuno") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 8, enum value 8: AnsiString, length 25, native code 201.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("trabdos")> _
    Public Property trabdos() As String
        Get
            Return CType(CurrentRow("trabdos"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("trabdos") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 9, enum value 9: AnsiString, length 25, native code 201. It is the last of the
    ''' 25-length run.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("trabtre")> _
    Public Property trabtre() As String
        Get
            Return CType(CurrentRow("trabtre"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("trabtre") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 10, enum value 10: DateTime with DbType Date, length 0, native code 133.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("finiuno")> _
    Public Property finiuno() As System.DateTime
        Get
            Return CType(CurrentRow("finiuno"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            CurrentRow("finiuno") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 11, enum value 11: DateTime with DbType Date, native code 133.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("ffinuno")> _
    Public Property ffinuno() As System.DateTime
        Get
            Return CType(CurrentRow("ffinuno"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            CurrentRow("ffinuno") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 12, enum value 12: DateTime with DbType Date, native code 133.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("finidos")> _
    Public Property finidos() As System.DateTime
        Get
            Return CType(CurrentRow("finidos"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            CurrentRow("finidos") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 13, enum value 13: DateTime with DbType Date, native code 133.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("ffindos")> _
    Public Property ffindos() As System.DateTime
        Get
            Return CType(CurrentRow("ffindos"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            CurrentRow("ffindos") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 14, enum value 14: DateTime with DbType Date, native code 133.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("finitre")> _
    Public Property finitre() As System.DateTime
        Get
            Return CType(CurrentRow("finitre"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            CurrentRow("finitre") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 15, enum value 15: the last of the seven DateTime columns, DbType Date, native
    ''' code 133.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("ffintre")> _
    Public Property ffintre() As System.DateTime
        Get
            Return CType(CurrentRow("ffintre"), System.DateTime)
        End Get
        Set(ByVal Value As System.DateTime)
            CurrentRow("ffintre") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 16, enum value 16: the first of four Decimal columns, with DbType Decimal,
    ''' length 0 and native code 131.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("puestra")> _
    Public Property puestra() As Decimal
        Get
            ' A NULL in this column throws InvalidCastException on read, as with all four decimal
            ' properties.
            Return CType(CurrentRow("puestra"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            ' The Decimal is stored as given. Neither this setter nor the DataColumn applies a
            ' precision or scale.
            CurrentRow("puestra") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 17, enum value 17: Decimal, native code 131.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("nummesa")> _
    Public Property nummesa() As Decimal
        Get
            Return CType(CurrentRow("nummesa"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            CurrentRow("nummesa") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 18, enum value 18: AnsiString, length 6, native code 201, although it sits
    ''' between two decimal columns.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("cod_aux")> _
    Public Property cod_aux() As String
        Get
            Return CType(CurrentRow("cod_aux"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("cod_aux") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 19, enum value 19: Decimal, native code 131.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("cod_comp")> _
    Public Property cod_comp() As Decimal
        Get
            Return CType(CurrentRow("cod_comp"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            CurrentRow("cod_comp") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 20, enum value 20: Decimal, native code 131.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("tip_nom")> _
    Public Property tip_nom() As Decimal
        Get
            Return CType(CurrentRow("tip_nom"), Decimal)
        End Get
        Set(ByVal Value As Decimal)
            CurrentRow("tip_nom") = Value
        End Set
    End Property
    ''' <summary>
    ''' Column index 21, enum value 21: the last column, AnsiString, length 6, native code 201.
    ''' </summary>
    <BusinessFieldDisplayInEditorAttribute()> _
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    <DescriptionAttribute("cod_sup")> _
    Public Property cod_sup() As String
        Get
            Return CType(CurrentRow("cod_sup"), String)
        End Get
        Set(ByVal Value As String)
            CurrentRow("cod_sup") = Value
        End Set
    End Property

#End Region

#Region " EmpleadoFieldNames Enum "

    ''' <summary>
    ''' Member values are implicit and follow the column order: cod_emp is 0 and cod_sup is 21.
    ''' Inserting or moving a member renumbers every member after it. CUSTOM_FIELD, value 22, has no
    ''' column, property or descriptor.
    ''' </summary>
    Public Enum EmpleadoFieldNames

        ''' <summary>
        ''' Value 0. No member sets an explicit value, so each member's number is its position in
        ''' this list.
        ''' </summary>
        [cod_emp]
		
        [apellido]
		
        [nombre]
		
        ''' <summary>
        ''' Value 3, the first of the date fields. Its number equals its index in CreateTableSchema
        ''' only while both lists keep the same order.
        ''' </summary>
        [fec_retiro]
		
        [nomespo]
		
        [apeespo]
		
        [traespo]
		
        [trabuno]
		
        [trabdos]
		
        [trabtre]
		
        [finiuno]
		
        [ffinuno]
		
        [finidos]
		
        [ffindos]
		
        [finitre]
		
        [ffintre]
		
        ''' <summary>
        ''' Value 16, the first of the decimal fields.
        ''' </summary>
        [puestra]
		
        [nummesa]
		
        [cod_aux]
		
        [cod_comp]
		
        [tip_nom]
		
        [cod_sup]
		
        ''' <summary>
        ''' CUSTOM_FIELD is the only member keyed in _FieldEnums that has no entry in AllFieldNames,
        ''' _AllFieldsList, _FieldDbTypes, _FieldLengths or _FieldNativeDbTypes.
        ''' </summary>
        [CUSTOM_FIELD]
		
    End Enum

    ''' <summary>
    ''' Must name the same enum used by the typed AddBrokenRule overloads and by the field security
    ''' args.
    ''' </summary>
    Public Overrides Function GetFieldEnumType() As System.Type
        ' GetType is resolved when the code is built, so renaming the enum without updating this
        ' line is a build error, not a runtime fault.
        Return GetType(EmpleadoFieldNames)
    End Function

    ''' <summary>
    ''' Builds typed args so handlers of CheckFieldSecurity receive the field as EmpleadoFieldNames
    ''' and not as a plain System.Enum.
    ''' </summary>
    Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo) As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase
        ' Field arrives as System.Enum and is passed on with the other three arguments unchanged.
        ' The generic type argument is what gives handlers a typed field.
        Return New MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of EmpleadoFieldNames)(Field, CustomField, PermissionKey, Perm)
    End Function

    ''' <summary>
    ''' An instance event, so handlers must be attached to each Empleado separately. In this class
    ''' it is raised only from OnCheckFieldSecurity.
    ''' </summary>
    Public Event CheckFieldSecurity(ByVal sender As Object, ByVal e As CheckFieldSecurityEventArgs(Of EmpleadoFieldNames))

    ''' <summary>
    ''' This override is where the base hook is turned into the typed event above. Without it,
    ''' handlers of CheckFieldSecurity would never be called.
    ''' </summary>
    Protected Overrides Sub OnCheckFieldSecurity(ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase)
        ' The cast holds because CreateNewFieldSecurityEventArgs always builds
        ' CheckFieldSecurityEventArgs(Of EmpleadoFieldNames). Args of any other type reaching this
        ' method would throw InvalidCastException.
        RaiseEvent CheckFieldSecurity(Me, CType(e, MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgs(Of EmpleadoFieldNames)))
    End Sub

#End Region

#Region " PropertyDescriptors "

    ''' <summary>
    ''' Each descriptor lets data binding read and write a field through its typed property instead
    ''' of the raw row. GetValue and SetValue cast the component to Empleado, so a component of any
    ''' other type throws InvalidCastException. The descriptors below all follow this pattern.
    ''' </summary>
    Private Class Field_cod_emp_Descriptor
        Inherits FieldPropertyDescriptor

        ''' <summary>
        ''' Fixed at construction to match the cod_emp property's type, and returned unchanged by
        ''' PropertyType.
        ''' </summary>
        Private _PropertyType As Type = GetType(String)

        ''' <summary>
        ''' Each descriptor is created only in the Shared constructor, so this runs once per process
        ''' for this field.
        ''' </summary>
        Public Sub New()
            ' This name must match the key the descriptor is stored under in the Shared
            ' constructor.
            MyBase.New("cod_emp")
        End Sub

        ''' <summary>
        ''' The value comes through the typed property, so the NULL-read behavior of cod_emp applies
        ''' here too.
        ''' </summary>
        Public Overrides Function GetValue(ByVal component As Object) As Object
            ' The String is returned as Object. A Nothing string comes back as Nothing.
            Return CType(component, Empleado).cod_emp
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' CType turns Nothing into a Nothing string, but a DBNull value throws
            ' InvalidCastException.
            CType(component, Empleado).cod_emp = CType(Value, String)
        End Sub

        ''' <summary>
        ''' Binding uses this to know the value type. It must agree with the property's declared
        ''' type, here String.
        ''' </summary>
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        ''' <summary>
        ''' Every descriptor in this class returns the same Shared Type, so all of them report
        ''' Empleado as their component type.
        ''' </summary>
        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                ' _ComponentType is the outer class's Shared field, which holds GetType(Empleado).
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern as the cod_emp descriptor, for the String property apellido, keyed "apellido".
    ''' </summary>
    Private Class Field_apellido_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("apellido")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).apellido
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).apellido = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern for nombre, a String property keyed "nombre".
    ''' </summary>
    Private Class Field_nombre_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("nombre")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).nombre
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).nombre = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Descriptor for the DateTime property fec_retiro. Its GetValue boxes a DateTime, so it never
    ''' returns Nothing.
    ''' </summary>
    Private Class Field_fec_retiro_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(System.DateTime)

        Public Sub New()
            MyBase.New("fec_retiro")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).fec_retiro
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' CType turns Nothing into DateTime.MinValue instead of throwing, so clearing a bound
            ' date writes that value into the row.
            CType(component, Empleado).fec_retiro = CType(Value, System.DateTime)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern for nomespo, String, keyed "nomespo".
    ''' </summary>
    Private Class Field_nomespo_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("nomespo")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).nomespo
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).nomespo = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern for apeespo, String, keyed "apeespo".
    ''' </summary>
    Private Class Field_apeespo_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("apeespo")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).apeespo
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).apeespo = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern for traespo, String, keyed "traespo".
    ''' </summary>
    Private Class Field_traespo_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("traespo")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).traespo
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).traespo = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern for trabuno, String, keyed "trabuno".
    ''' </summary>
    Private Class Field_trabuno_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("trabuno")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).trabuno
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).trabuno = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern for trabdos, String, keyed "trabdos".
    ''' </summary>
    Private Class Field_trabdos_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("trabdos")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).trabdos
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).trabdos = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same pattern for trabtre, String, keyed "trabtre".
    ''' </summary>
    Private Class Field_trabtre_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("trabtre")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).trabtre
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).trabtre = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' DateTime descriptor for finiuno. As with fec_retiro, a Nothing passed to SetValue becomes
    ''' DateTime.MinValue.
    ''' </summary>
    Private Class Field_finiuno_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(System.DateTime)

        Public Sub New()
            MyBase.New("finiuno")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).finiuno
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' The CType here follows the same Nothing-to-MinValue rule as the fec_retiro
            ' descriptor.
            CType(component, Empleado).finiuno = CType(Value, System.DateTime)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' DateTime descriptor for ffinuno, with the same SetValue behavior on Nothing.
    ''' </summary>
    Private Class Field_ffinuno_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(System.DateTime)

        Public Sub New()
            MyBase.New("ffinuno")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).ffinuno
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).ffinuno = CType(Value, System.DateTime)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' DateTime descriptor for finidos, with the same SetValue behavior on Nothing.
    ''' </summary>
    Private Class Field_finidos_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(System.DateTime)

        Public Sub New()
            MyBase.New("finidos")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).finidos
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).finidos = CType(Value, System.DateTime)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' DateTime descriptor for ffindos, with the same SetValue behavior on Nothing.
    ''' </summary>
    Private Class Field_ffindos_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(System.DateTime)

        Public Sub New()
            MyBase.New("ffindos")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).ffindos
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).ffindos = CType(Value, System.DateTime)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' DateTime descriptor for finitre, with the same SetValue behavior on Nothing.
    ''' </summary>
    Private Class Field_finitre_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(System.DateTime)

        Public Sub New()
            MyBase.New("finitre")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).finitre
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).finitre = CType(Value, System.DateTime)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' DateTime descriptor for ffintre, the last of the seven date descriptors.
    ''' </summary>
    Private Class Field_ffintre_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(System.DateTime)

        Public Sub New()
            MyBase.New("ffintre")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).ffintre
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).ffintre = CType(Value, System.DateTime)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Decimal descriptor for puestra. GetValue returns a boxed Decimal, never Nothing.
    ''' </summary>
    Private Class Field_puestra_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(Decimal)

        Public Sub New()
            MyBase.New("puestra")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).puestra
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' CType turns Nothing into 0, so clearing a bound decimal field stores 0.
            CType(component, Empleado).puestra = CType(Value, Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Decimal descriptor for nummesa. As with puestra, Nothing passed to SetValue is stored as 0.
    ''' </summary>
    Private Class Field_nummesa_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(Decimal)

        Public Sub New()
            MyBase.New("nummesa")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).nummesa
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            ' A value that CType cannot turn into Decimal, such as DBNull, throws
            ' InvalidCastException here.
            CType(component, Empleado).nummesa = CType(Value, Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' String descriptor for cod_aux, same pattern as cod_emp.
    ''' </summary>
    Private Class Field_cod_aux_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("cod_aux")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).cod_aux
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).cod_aux = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Decimal descriptor for cod_comp. Nothing is stored as 0, as with puestra.
    ''' </summary>
    Private Class Field_cod_comp_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(Decimal)

        Public Sub New()
            MyBase.New("cod_comp")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).cod_comp
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).cod_comp = CType(Value, Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Decimal descriptor for tip_nom. Nothing is stored as 0, as with puestra.
    ''' </summary>
    Private Class Field_tip_nom_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(Decimal)

        Public Sub New()
            MyBase.New("tip_nom")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).tip_nom
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).tip_nom = CType(Value, Decimal)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' String descriptor for cod_sup, the last of the 22 descriptors.
    ''' </summary>
    Private Class Field_cod_sup_Descriptor
        Inherits FieldPropertyDescriptor

        Private _PropertyType As Type = GetType(String)

        Public Sub New()
            MyBase.New("cod_sup")
        End Sub

        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return CType(component, Empleado).cod_sup
        End Function

        Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
            CType(component, Empleado).cod_sup = CType(Value, String)
        End Sub

        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return _PropertyType
            End Get
        End Property

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                Return _ComponentType
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Starts False and is only ever changed to True, by the getter below. Nothing in this class
    ''' resets it.
    ''' </summary>
    Private Shared _AreCustomDescriptorsEvaluated As Boolean = False
    ''' <summary>
    ''' Nothing in this class reads this property itself. It exists only as an override of the
    ''' BusinessLayer member.
    ''' </summary>
    Protected Overrides ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
        Get
            ' The flag is Shared, so every Empleado in the process sees the same value. The getter
            ' saves the old value, sets the flag to True, then returns the saved value. Only the
            ' very first read returns False, and every later read from any instance returns True.
            ' A read from a debugger watch window counts as that first read.
            Dim lReturn As Boolean = _AreCustomDescriptorsEvaluated
            ' This write runs on every read, not just the first. Only the saved copy in lReturn
            ' tells the first read apart.
            _AreCustomDescriptorsEvaluated = True
            Return lReturn
        End Get
    End Property

    ''' <summary>
    ''' Filled once in the Shared constructor with one descriptor per column, 22 in all. Every
    ''' instance returns this same dictionary.
    ''' </summary>
    Private Shared _PropertyDescriptors As PropertyDescriptorDictionary
    Protected Overrides ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary
        Get
            Return _PropertyDescriptors
        End Get
    End Property

    ''' <summary>
    ''' Shared field initializers run before the Shared constructor body, so this value is already
    ''' set when the descriptors are created.
    ''' </summary>
    Private Shared _ComponentType As Type = GetType(Empleado)
#End Region

#Region " Constructors "

    ''' <summary>
    ''' Runs once, before Empleado is first used, and fills the Shared lookup tables that every
    ''' instance hands back through the overridden properties. Each table is keyed by the same
    ''' column names as AllFieldNames and CreateTableSchema, so a new column has to be added to
    ''' every table with the same spelling. A duplicate key makes Add throw ArgumentException, which
    ''' surfaces as a TypeInitializationException on first use of the class.
    ''' </summary>
    Shared Sub New()
        ' Each key must match the name that its descriptor passes to its base constructor.
        _PropertyDescriptors = New PropertyDescriptorDictionary(27)
        ' The key and the name passed to the descriptor's base constructor are the same literal.
        ' Keep both spellings in step when renaming a column.
        _PropertyDescriptors.Add("cod_emp", New Field_cod_emp_Descriptor())
        _PropertyDescriptors.Add("apellido", New Field_apellido_Descriptor())
        _PropertyDescriptors.Add("nombre", New Field_nombre_Descriptor())
        _PropertyDescriptors.Add("fec_retiro", New Field_fec_retiro_Descriptor())
        _PropertyDescriptors.Add("nomespo", New Field_nomespo_Descriptor())
        _PropertyDescriptors.Add("apeespo", New Field_apeespo_Descriptor())
        _PropertyDescriptors.Add("traespo", New Field_traespo_Descriptor())
        _PropertyDescriptors.Add("trabuno", New Field_trabuno_Descriptor())
        _PropertyDescriptors.Add("trabdos", New Field_trabdos_Descriptor())
        _PropertyDescriptors.Add("trabtre", New Field_trabtre_Descriptor())
        _PropertyDescriptors.Add("finiuno", New Field_finiuno_Descriptor())
        _PropertyDescriptors.Add("ffinuno", New Field_ffinuno_Descriptor())
        _PropertyDescriptors.Add("finidos", New Field_finidos_Descriptor())
        _PropertyDescriptors.Add("ffindos", New Field_ffindos_Descriptor())
        _PropertyDescriptors.Add("finitre", New Field_finitre_Descriptor())
        _PropertyDescriptors.Add("ffintre", New Field_ffintre_Descriptor())
        _PropertyDescriptors.Add("puestra", New Field_puestra_Descriptor())
        _PropertyDescriptors.Add("nummesa", New Field_nummesa_Descriptor())
        _PropertyDescriptors.Add("cod_aux", New Field_cod_aux_Descriptor())
        _PropertyDescriptors.Add("cod_comp", New Field_cod_comp_Descriptor())
        _PropertyDescriptors.Add("tip_nom", New Field_tip_nom_Descriptor())
        ' The last of 22 entries. CUSTOM_FIELD gets no descriptor, so the dictionary has no key
        ' for it.
        _PropertyDescriptors.Add("cod_sup", New Field_cod_sup_Descriptor())

        ' The same 22 names in the same order as CreateTableSchema.
        _AllFieldsList = New List(Of String)(22)
        ' The capacity of 22 equals the number of Add calls, so the list does not need to grow
        ' during construction.
        _AllFieldsList.Add("cod_emp")
        _AllFieldsList.Add("apellido")
        _AllFieldsList.Add("nombre")
        _AllFieldsList.Add("fec_retiro")
        _AllFieldsList.Add("nomespo")
        _AllFieldsList.Add("apeespo")
        _AllFieldsList.Add("traespo")
        _AllFieldsList.Add("trabuno")
        _AllFieldsList.Add("trabdos")
        _AllFieldsList.Add("trabtre")
        _AllFieldsList.Add("finiuno")
        _AllFieldsList.Add("ffinuno")
        _AllFieldsList.Add("finidos")
        _AllFieldsList.Add("ffindos")
        _AllFieldsList.Add("finitre")
        _AllFieldsList.Add("ffintre")
        _AllFieldsList.Add("puestra")
        _AllFieldsList.Add("nummesa")
        _AllFieldsList.Add("cod_aux")
        _AllFieldsList.Add("cod_comp")
        _AllFieldsList.Add("tip_nom")
        ' cod_sup ends the list at index 21, the same index it has in CreateTableSchema.
        _AllFieldsList.Add("cod_sup")

        ' Text columns are AnsiString, the seven date columns are Date and the four numeric
        ' columns are Decimal. These must agree with the DataColumn types in CreateTableSchema.
        ' DbType.Date carries no time of day, while the DataColumns hold a full DateTime.
        _FieldDbTypes = New Dictionary(Of String, Data.DbType)(22)
        ' AnsiString is the DbType for non-Unicode character data. All 11 string columns use it.
        _FieldDbTypes.Add("cod_emp", Data.DbType.AnsiString)
        _FieldDbTypes.Add("apellido", Data.DbType.AnsiString)
        _FieldDbTypes.Add("nombre", Data.DbType.AnsiString)
        ' First of the seven Date entries. The matching DataColumn is typed DateTime.
        _FieldDbTypes.Add("fec_retiro", Data.DbType.Date)
        _FieldDbTypes.Add("nomespo", Data.DbType.AnsiString)
        _FieldDbTypes.Add("apeespo", Data.DbType.AnsiString)
        _FieldDbTypes.Add("traespo", Data.DbType.AnsiString)
        _FieldDbTypes.Add("trabuno", Data.DbType.AnsiString)
        _FieldDbTypes.Add("trabdos", Data.DbType.AnsiString)
        _FieldDbTypes.Add("trabtre", Data.DbType.AnsiString)
        _FieldDbTypes.Add("finiuno", Data.DbType.Date)
        _FieldDbTypes.Add("ffinuno", Data.DbType.Date)
        _FieldDbTypes.Add("finidos", Data.DbType.Date)
        _FieldDbTypes.Add("ffindos", Data.DbType.Date)
        _FieldDbTypes.Add("finitre", Data.DbType.Date)
        _FieldDbTypes.Add("ffintre", Data.DbType.Date)
        ' First of the four Decimal entries. No precision or scale is recorded with it.
        _FieldDbTypes.Add("puestra", Data.DbType.Decimal)
        _FieldDbTypes.Add("nummesa", Data.DbType.Decimal)
        _FieldDbTypes.Add("cod_aux", Data.DbType.AnsiString)
        _FieldDbTypes.Add("cod_comp", Data.DbType.Decimal)
        _FieldDbTypes.Add("tip_nom", Data.DbType.Decimal)
        _FieldDbTypes.Add("cod_sup", Data.DbType.AnsiString)

        ' This table holds 23 entries, the 22 columns plus CUSTOM_FIELD, so it is one larger than
        ' the other field tables.
        _FieldEnums = New BusinessLayerFieldEnumDictionary(23)
        ' Each value is the enum member whose name matches the key. For example, "nombre" maps to
        ' EmpleadoFieldNames.nombre, value 2.
        _FieldEnums.Add("cod_emp", EmpleadoFieldNames.cod_emp)
        _FieldEnums.Add("apellido", EmpleadoFieldNames.apellido)
        _FieldEnums.Add("nombre", EmpleadoFieldNames.nombre)
        _FieldEnums.Add("fec_retiro", EmpleadoFieldNames.fec_retiro)
        _FieldEnums.Add("nomespo", EmpleadoFieldNames.nomespo)
        _FieldEnums.Add("apeespo", EmpleadoFieldNames.apeespo)
        _FieldEnums.Add("traespo", EmpleadoFieldNames.traespo)
        _FieldEnums.Add("trabuno", EmpleadoFieldNames.trabuno)
        _FieldEnums.Add("trabdos", EmpleadoFieldNames.trabdos)
        _FieldEnums.Add("trabtre", EmpleadoFieldNames.trabtre)
        _FieldEnums.Add("finiuno", EmpleadoFieldNames.finiuno)
        _FieldEnums.Add("ffinuno", EmpleadoFieldNames.ffinuno)
        _FieldEnums.Add("finidos", EmpleadoFieldNames.finidos)
        _FieldEnums.Add("ffindos", EmpleadoFieldNames.ffindos)
        _FieldEnums.Add("finitre", EmpleadoFieldNames.finitre)
        _FieldEnums.Add("ffintre", EmpleadoFieldNames.ffintre)
        _FieldEnums.Add("puestra", EmpleadoFieldNames.puestra)
        _FieldEnums.Add("nummesa", EmpleadoFieldNames.nummesa)
        _FieldEnums.Add("cod_aux", EmpleadoFieldNames.cod_aux)
        _FieldEnums.Add("cod_comp", EmpleadoFieldNames.cod_comp)
        _FieldEnums.Add("tip_nom", EmpleadoFieldNames.tip_nom)
        _FieldEnums.Add("cod_sup", EmpleadoFieldNames.cod_sup)
        ' The 23rd Add, which matches the capacity passed above. It is the only key in any Shared
        ' table that is not a column name.
        _FieldEnums.Add("CUSTOM_FIELD", EmpleadoFieldNames.CUSTOM_FIELD)

        ' Only the string columns have a nonzero length: cod_emp, cod_aux and cod_sup have 6, the
        ' four name columns have 20 and the four job text columns have 25. Date and decimal
        ' columns carry 0.
        _FieldLengths = New Dictionary(Of String, Integer)(22)
        ' For a new column, a string column takes its character length here and a date or decimal
        ' column takes 0.
        _FieldLengths.Add("cod_emp", 6)
        _FieldLengths.Add("apellido", 20)
        _FieldLengths.Add("nombre", 20)
        _FieldLengths.Add("fec_retiro", 0)
        _FieldLengths.Add("nomespo", 20)
        _FieldLengths.Add("apeespo", 20)
        ' traespo starts the run of four 25-length columns at indexes 6 to 9.
        _FieldLengths.Add("traespo", 25)
        _FieldLengths.Add("trabuno", 25)
        _FieldLengths.Add("trabdos", 25)
        _FieldLengths.Add("trabtre", 25)
        _FieldLengths.Add("finiuno", 0)
        _FieldLengths.Add("ffinuno", 0)
        _FieldLengths.Add("finidos", 0)
        _FieldLengths.Add("ffindos", 0)
        _FieldLengths.Add("finitre", 0)
        _FieldLengths.Add("ffintre", 0)
        _FieldLengths.Add("puestra", 0)
        _FieldLengths.Add("nummesa", 0)
        ' cod_aux and cod_sup repeat cod_emp's length of 6, so the three code columns have the
        ' same width.
        _FieldLengths.Add("cod_aux", 6)
        _FieldLengths.Add("cod_comp", 0)
        _FieldLengths.Add("tip_nom", 0)
        _FieldLengths.Add("cod_sup", 6)

        ' The codes go by type group: every string column has 201, every date column 133 and every
        ' decimal column 131. A new column takes the code of the other columns of its type.
        _FieldNativeDbTypes = New Dictionary(Of String, Integer)(22)
        ' Of the 22 entries, 11 use 201, 7 use 133 and 4 use 131, matching the 11 string, 7 date
        ' and 4 decimal columns.
        _FieldNativeDbTypes.Add("cod_emp", 201)
        _FieldNativeDbTypes.Add("apellido", 201)
        _FieldNativeDbTypes.Add("nombre", 201)
        _FieldNativeDbTypes.Add("fec_retiro", 133)
        _FieldNativeDbTypes.Add("nomespo", 201)
        _FieldNativeDbTypes.Add("apeespo", 201)
        _FieldNativeDbTypes.Add("traespo", 201)
        _FieldNativeDbTypes.Add("trabuno", 201)
        _FieldNativeDbTypes.Add("trabdos", 201)
        _FieldNativeDbTypes.Add("trabtre", 201)
        _FieldNativeDbTypes.Add("finiuno", 133)
        _FieldNativeDbTypes.Add("ffinuno", 133)
        _FieldNativeDbTypes.Add("finidos", 133)
        _FieldNativeDbTypes.Add("ffindos", 133)
        _FieldNativeDbTypes.Add("finitre", 133)
        _FieldNativeDbTypes.Add("ffintre", 133)
        _FieldNativeDbTypes.Add("puestra", 131)
        _FieldNativeDbTypes.Add("nummesa", 131)
        _FieldNativeDbTypes.Add("cod_aux", 201)
        _FieldNativeDbTypes.Add("cod_comp", 131)
        _FieldNativeDbTypes.Add("tip_nom", 131)
        _FieldNativeDbTypes.Add("cod_sup", 201)

        ' Created empty, and nothing in this class adds a key to it.
        _FieldPermissionKeys = New Dictionary(Of String, String)(22)
    End Sub

    ''' <summary>
    ''' Used for a plain New Empleado() with no container. Nothing registers the object for
    ''' automatic disposal.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base is fully built before AddHandlers runs, so the events it attaches to already
        ' exist.
        MyBase.New()

        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        ' Every constructor ends with AddHandlers, so the rule and default-value handlers are
        ' attached however the object is created, deserialization included.
        AddHandlers()
    End Sub

    ''' <summary>
    ''' Used when a designer surface supplies a container. The object is then disposed when that
    ''' container is disposed.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        ' The base is built first, so Container.Add registers an object that is already fully
        ' based.
        MyBase.New()

        ' Container.Add registers this object so the container disposes it along with itself. If
        ' Container is Nothing, this line throws NullReferenceException before InitializeComponent
        ' runs.
        Container.Add(Me)
        'Required for Windows.Forms Class Composition Designer support
        InitializeComponent()

        ' Runs after InitializeComponent, as in the other constructors, so the handlers are
        ' attached exactly once.
        AddHandlers()
    End Sub

    ''' <summary>
    ''' Rebuilds the object from a serialized stream, as the Serializable attribute allows.
    ''' </summary>
    Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
        ' The base constructor restores whatever state it serialized. This class reads nothing
        ' extra from info.
        MyBase.New(info, context)
        
        'This call is required by the Windows.Forms Form Designer.
        InitializeComponent()

        ' Attached here as in the other constructors, so a deserialized Empleado handles the same
        ' two events as a new one.
        AddHandlers()
    End Sub

    ''' <summary>
    ''' Call this once per construction only, because a second call attaches each handler again and
    ''' runs it twice per event.
    ''' </summary>
    Private Sub AddHandlers()
        ' Empleado_CheckRulesOnCurrentRow has an empty body, so raising this event runs no checks
        ' from this class.
        AddHandler CheckRulesOnCurrentRow, AddressOf Empleado_CheckRulesOnCurrentRow
        ' Empleado_SetDefaultValues is also empty, so this class sets no field when defaults are
        ' requested.
        AddHandler SetDefaultValues, AddressOf Empleado_SetDefaultValues
    End Sub

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' Loads every row and every column of personal with no filter or ordering, so all staff
    ''' records are pulled into memory at once.
    ''' </summary>
    Public Sub FillAll()
        ' The SQL is a plain string with no parameters and no WHERE or ORDER BY. The typed
        ' properties then read whatever row CurrentRow points to among the rows loaded.
        FillDataTable("select * from personal")
    End Sub

#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Receives CheckRulesEventArgs but does not use it. No AddBrokenRule overload is called, so
    ''' this handler records nothing.
    ''' </summary>
    Private Sub Empleado_CheckRulesOnCurrentRow(ByVal e As MicroFour.StrataFrame.Business.CheckRulesEventArgs)

    End Sub

    ''' <summary>
    ''' Takes no arguments and assigns no field, so new rows keep whatever values they had before
    ''' this event.
    ''' </summary>
    Private Sub Empleado_SetDefaultValues() 
    	
    End Sub

#End Region

End Class
