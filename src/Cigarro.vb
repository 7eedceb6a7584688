' Maps the rows of table spmarcf0 onto a StrataFrame business object with one typed property per
' column, 27 in all, each either String or Decimal. Every property reads or writes the column of
' the same name in CurrentRow. A private descriptor class per column exposes that property to data
' binding through the shared PropertyDescriptors dictionary. The shared constructor fills all
' field metadata collections once per process, in the same column order used by the enum, the
' bracketed field list and the DataColumn array, so adding a column means editing each of these
' places. The instance constructors hook the rule and default-value handlers, and FillAll,
' FillTop100 and FillByCodMarc load rows through the base FillDataTable.
Imports MicroFour.StrataFrame.Business
Imports System.Data.SqlClient

''' <summary>
''' Serializable works together with the protected constructor taking SerializationInfo and
''' StreamingContext further down, which the runtime calls when it rebuilds an instance from
''' serialized data.
''' </summary>
<Serializable()> _
Public Class Cigarro

	Inherits BusinessLayer

#Region " Windows Forms Designer Generated Code "
	''' <summary>
	''' Disposes the designer container only when called through Dispose (disposing True) and only
	''' if one exists. The base call runs in both cases and comes last, so the base releases its own
	''' resources after this layer's.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	''' <summary>
	''' Designer container field. InitializeComponent in this class creates nothing, so it stays
	''' Nothing unless other designer code assigns it; the Nothing check in Dispose covers that
	''' case.
	''' </summary>
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.

	<System.Diagnostics.DebuggerNonUserCode()> _
	Private Sub InitializeComponent()
		'
		'Cigarro
		'
	End Sub
#End Region

	' Define field names as an enumeration.
	Public Enum CigarroFieldNames
		''' <summary>
		''' Members take implicit values counting up from 0 in declaration order: codmarc is 0,
		''' codclie 3, formarc 26 and CUSTOM_FIELD 27. The first 27 follow the same order as the
		''' CreateTableSchema indexes and AllFieldsList, so inserting a member in the middle shifts
		''' the value of every later one.
		''' </summary>
		codmarc
		desmarc
		dcomarc
		codclie
		diamarc
		diamaxi
		diamini
		pesmarc
		pesmaxi
		pesmini
		lonmarc
		porrech
		codcpo
		codnomi
		grumarc
		utlcapa
		utlcapo
		utltrip
		utlscra
		codcapa
		exa_01_02
		exa_03_04
		exa_05_06
		exa_07_11
		exa_12_13
		exa_14_15
		formarc
		''' <summary>
		''' Has no column, property or descriptor. It appears only in the FieldEnums dictionary,
		''' which is why that dictionary is sized for 28 entries while the others are sized for 27.
		''' </summary>
		CUSTOM_FIELD
	End Enum

#Region " Code inserted by StrataFrame.  Do not modify!!! "

	''' <summary>
	''' Pure pass-through to the base. Browsable(False) keeps it off the property grid, and the
	''' Hidden serialization setting stops the designer from writing it into form code.
	''' </summary>
	<System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Overrides Property RequiredFields() As RequiredFieldsCollection
		Get
			Return MyBase.RequiredFields
		End Get
		Set(ByVal Value As RequiredFieldsCollection)
			MyBase.RequiredFields = Value
		End Set
	End Property

	''' <summary>
	''' Same pass-through and designer hiding as RequiredFields; the relationship itself is stored
	''' in the base class.
	''' </summary>
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	<System.ComponentModel.Browsable(False)> _
	Public Overrides Property ParentRelationship() As IBusinessParentRelationship
		Get
			Return MyBase.ParentRelationship
		End Get
		Set(ByVal Value As IBusinessParentRelationship)
			MyBase.ParentRelationship = Value
		End Set
	End Property

	''' <summary>
	''' Comma-separated list of the 27 columns in enum order, with each name wrapped in SQL Server
	''' brackets. CUSTOM_FIELD is left out because it names no column.
	''' </summary>
	Protected Overrides ReadOnly Property AllFieldNames() As String
		Get
			Return "[codmarc],[desmarc],[dcomarc],[codclie],[diamarc],[diamaxi],[diamini],[pesmarc],[pesmaxi],[pesmini],[lonmarc]," & _
			 "[porrech],[codcpo],[codnomi],[grumarc],[utlcapa],[utlcapo],[utltrip],[utlscra]," & _
			 "[codcapa],[exa_01_02],[exa_03_04],[exa_05_06],[exa_07_11],[exa_12_13],[exa_14_15]," & _
			  "[formarc]"
		End Get
	End Property

	''' <summary>
	''' Returns a fixed database key, so every instance of this layer reports the same one.
	''' </summary>
	Public Overrides ReadOnly Property Database() As String
		Get
			Return "GARTATEC"
		End Get
	End Property

	''' <summary>
	''' Empty array shared by all instances, so PrimaryKeyFields reports zero key columns for
	''' spmarcf0, and every caller receives this same array object.
	''' </summary>
	Private Shared _PrimaryKeyFields() As String = New String() {}

	Public Overrides ReadOnly Property PrimaryKeyFields() As String()
		Get
			Return _PrimaryKeyFields
		End Get
	End Property

	''' <summary>
	''' The table name is fixed and is paired with the dbo schema below. The Fill methods also name
	''' spmarcf0 directly in their SQL text, so renaming the table means changing both places.
	''' </summary>
	Public Overrides ReadOnly Property TableName() As String
		Get
			Return "spmarcf0"
		End Get
	End Property

	Public Overrides ReadOnly Property TableSchema() As String
		Get
			Return "dbo"
		End Get
	End Property

	''' <summary>
	''' Builds 27 DataColumns: Dim columns(26) sets the upper bound, so the indexes run from 0 to
	''' 26. Each CLR type matches FieldDbTypes, with String for AnsiString entries and Decimal for
	''' Decimal entries. Index n holds the column whose enum value is n; for example, columns(3) is
	''' codclie and CigarroFieldNames.codclie is 3.
	''' </summary>
	Protected Overrides Function CreateTableSchema() As System.Data.DataColumn()

		' Create the columns
		Dim columns(26) As System.Data.DataColumn

		columns(0) = New System.Data.DataColumn("codmarc", GetType(String))

		columns(1) = New System.Data.DataColumn("desmarc", GetType(String))

		columns(2) = New System.Data.DataColumn("dcomarc", GetType(String))

		columns(3) = New System.Data.DataColumn("codclie", GetType(Decimal))

		' diamarc is a String column even though the two columns after it, diamaxi and diamini,
		' are Decimal. Changing a column's type here has to be mirrored in its property, its
		' descriptor and the FieldDbTypes entry.
		columns(4) = New System.Data.DataColumn("diamarc", GetType(String))

		columns(5) = New System.Data.DataColumn("diamaxi", GetType(Decimal))

		columns(6) = New System.Data.DataColumn("diamini", GetType(Decimal))

		columns(7) = New System.Data.DataColumn("pesmarc", GetType(Decimal))

		columns(8) = New System.Data.DataColumn("pesmaxi", GetType(Decimal))

		columns(9) = New System.Data.DataColumn("pesmini", GetType(Decimal))

		columns(10) = New System.Data.DataColumn("lonmarc", GetType(String))

		columns(11) = New System.Data.DataColumn("porrech", GetType(Decimal))

		columns(12) = New System.Data.DataColumn("codcpo", GetType(Decimal))

		columns(13) = New System.Data.DataColumn("codnomi", GetType(Decimal))

		columns(14) = New System.Data.DataColumn("grumarc", GetType(String))

		columns(15) = New System.Data.DataColumn("utlcapa", GetType(Decimal))

		columns(16) = New System.Data.DataColumn("utlcapo", GetType(Decimal))

		columns(17) = New System.Data.DataColumn("utltrip", GetType(Decimal))

		columns(18) = New System.Data.DataColumn("utlscra", GetType(Decimal))

		columns(19) = New System.Data.DataColumn("codcapa", GetType(Decimal))

		columns(20) = New System.Data.DataColumn("exa_01_02", GetType(String))

		columns(21) = New System.Data.DataColumn("exa_03_04", GetType(String))

		columns(22) = New System.Data.DataColumn("exa_05_06", GetType(String))

		columns(23) = New System.Data.DataColumn("exa_07_11", GetType(String))

		columns(24) = New System.Data.DataColumn("exa_12_13", GetType(String))

		columns(25) = New System.Data.DataColumn("exa_14_15", GetType(String))

		' formarc takes the last slot, index 26. A new column needs the array bound raised;
		' without that, assigning index 27 throws IndexOutOfRangeException.
		columns(26) = New System.Data.DataColumn("formarc", GetType(Decimal))

		Return columns

	End Function


	Protected Overloads Sub AddBrokenRule(ByVal Field As CigarroFieldNames, ByVal ErrorMessage As String)
		' A rule can name its field with a CigarroFieldNames member, which the compiler checks. The
		' string overload below accepts any name, including one that is not a column.
		MyBase.AddBrokenRule(Field, ErrorMessage)
	End Sub

	Protected Overloads Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
		MyBase.AddBrokenRule(FieldName, ErrorMessage)
	End Sub

	''' <summary>
	''' Works like AddBrokenRule, except that the second argument is a key handed to the base rather
	''' than the message text itself. The enum overload keeps the compile-time check on the field
	''' name.
	''' </summary>
	Protected Overloads Sub AddBrokenRuleByKey(ByVal Field As CigarroFieldNames, ByVal ErrorMessageKey As String)
		MyBase.AddBrokenRuleByKey(Field, ErrorMessageKey)
	End Sub

	''' <summary>
	''' String-named counterpart of the key overload, forwarded to the base unchanged.
	''' </summary>
	Protected Overloads Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
		MyBase.AddBrokenRuleByKey(FieldName, ErrorMessageKey)
	End Sub

	''' <summary>
	''' Returns the shared list itself, not a copy. A caller that adds to it or removes from it
	''' changes the field list seen by every Cigarro instance.
	''' </summary>
	Public Overrides ReadOnly Property AllFieldsList() As System.Collections.Generic.List(Of String)
		Get
			Return _AllFieldsList
		End Get
	End Property
	''' <summary>
	''' The shared constructor replaces the list created by this initializer with a fresh List of
	''' capacity 27 before adding any names. The capacity only presizes the list; it does not limit
	''' it.
	''' </summary>
	Private Shared _AllFieldsList As New System.Collections.Generic.List(Of String)(27)

	''' <summary>
	''' Shared dictionary from column name to DbType. Looking up a name through the indexer that the
	''' shared constructor never added, such as CUSTOM_FIELD, throws KeyNotFoundException.
	''' </summary>
	Public Overrides ReadOnly Property FieldDbTypes() As System.Collections.Generic.Dictionary(Of String, System.Data.DbType)
		Get
			Return _FieldDbTypes
		End Get
	End Property
	Private Shared _FieldDbTypes As New System.Collections.Generic.Dictionary(Of String, System.Data.DbType)(27)

	''' <summary>
	''' Maps each column name, plus CUSTOM_FIELD, to its enum member, which is why this dictionary
	''' is created with capacity 28.
	''' </summary>
	Public Overrides ReadOnly Property FieldEnums() As MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary
		Get
			Return _FieldEnums
		End Get
	End Property
	Private Shared _FieldEnums As New MicroFour.StrataFrame.Business.BusinessLayerFieldEnumDictionary(28)

	''' <summary>
	''' Maps column name to length. The String columns hold a character count, and every Decimal
	''' column records 0.
	''' </summary>
	Public Overrides ReadOnly Property FieldLengths() As System.Collections.Generic.Dictionary(Of String, Integer)
		Get
			Return _FieldLengths
		End Get
	End Property
	Private Shared _FieldLengths As New System.Collections.Generic.Dictionary(Of String, Integer)(27)

	''' <summary>
	''' Maps column name to a provider type number. The shared constructor uses only two values: 201
	''' for every AnsiString column and 131 for every Decimal column.
	''' </summary>
	Public Overrides ReadOnly Property FieldNativeDbTypes() As System.Collections.Generic.Dictionary(Of String, Integer)
		Get
			Return _FieldNativeDbTypes
		End Get
	End Property
	Private Shared _FieldNativeDbTypes As New System.Collections.Generic.Dictionary(Of String, Integer)(27)

	''' <summary>
	''' The shared constructor adds no entries here, so this dictionary starts empty with capacity
	''' 27, and an indexer lookup for any column throws KeyNotFoundException.
	''' </summary>
	Public Overrides ReadOnly Property FieldPermissionKeys() As System.Collections.Generic.Dictionary(Of String, String)
		Get
			Return _FieldPermissionKeys
		End Get
	End Property
	Private Shared _FieldPermissionKeys As New System.Collections.Generic.Dictionary(Of String, String)(27)

	''' <summary>
	''' Reads and writes column codmarc of CurrentRow, the row the base treats as current. It is a
	''' String column with a recorded length of 5, and it is the column FillByCodMarc filters on.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("codmarc")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property codmarc() As String
		Get
			' CType on a DBNull column value throws InvalidCastException, so reading a row where
			' codmarc is null fails here instead of returning Nothing.
			Return CType(Me.CurrentRow("codmarc"), String)
		End Get
		Set(ByVal Value As String)
			' The value goes straight into the DataRow; this setter applies no length check and no
			' rule check.
			Me.CurrentRow("codmarc") = Value
		End Set
	End Property

	''' <summary>
	''' String column with a recorded length of 35 and enum value 1, using the same CurrentRow
	''' pass-through as codmarc.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("desmarc")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property desmarc() As String
		Get
			Return CType(Me.CurrentRow("desmarc"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("desmarc") = Value
		End Set
	End Property

	''' <summary>
	''' String column with a recorded length of 20 and enum value 2.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("dcomarc")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property dcomarc() As String
		Get
			Return CType(Me.CurrentRow("dcomarc"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("dcomarc") = Value
		End Set
	End Property

	''' <summary>
	''' First Decimal property, with enum value 3. Like every Decimal column, it has a length entry
	''' of 0 and native type number 131.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("codclie")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property codclie() As Decimal
		Get
			' A DBNull in codclie also makes this cast throw. CType does not turn DBNull into 0
			' for Decimal.
			Return CType(Me.CurrentRow("codclie"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("codclie") = Value
		End Set
	End Property


	''' <summary>
	''' String column with a recorded length of 2 and enum value 4.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("diamarc")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property diamarc() As String
		Get
			Return CType(Me.CurrentRow("diamarc"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("diamarc") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 5, held at index 5 of CreateTableSchema.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("diamaxi")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property diamaxi() As Decimal
		Get
			Return CType(Me.CurrentRow("diamaxi"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("diamaxi") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 6.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("diamini")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property diamini() As Decimal
		Get
			Return CType(Me.CurrentRow("diamini"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("diamini") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 7, the first of the three pes columns, which are all Decimal.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("pesmarc")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property pesmarc() As Decimal
		Get
			Return CType(Me.CurrentRow("pesmarc"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("pesmarc") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 8.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("pesmaxi")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property pesmaxi() As Decimal
		Get
			Return CType(Me.CurrentRow("pesmaxi"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("pesmaxi") = Value
		End Set
	End Property


	''' <summary>
	''' Decimal column with enum value 9.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("pesmini")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property pesmini() As Decimal
		Get
			Return CType(Me.CurrentRow("pesmini"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("pesmini") = Value
		End Set
	End Property

	''' <summary>
	''' String column with a recorded length of 8 and enum value 10.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("lonmarc")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property lonmarc() As String
		Get
			Return CType(Me.CurrentRow("lonmarc"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("lonmarc") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 11.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("porrech")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property porrech() As Decimal
		Get
			Return CType(Me.CurrentRow("porrech"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("porrech") = Value
		End Set
	End Property


	''' <summary>
	''' Decimal column with enum value 12.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("codcpo")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property codcpo() As Decimal
		Get
			Return CType(Me.CurrentRow("codcpo"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("codcpo") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 13.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("codnomi")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property codnomi() As Decimal
		Get
			Return CType(Me.CurrentRow("codnomi"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("codnomi") = Value
		End Set
	End Property

	''' <summary>
	''' String column with a recorded length of 2 and enum value 14. It is the only String column
	''' between lonmarc and the exa group.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("grumarc")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property grumarc() As String
		Get
			Return CType(Me.CurrentRow("grumarc"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("grumarc") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 15, the first of four consecutive utl columns that are all
	''' Decimal.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("utlcapa")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property utlcapa() As Decimal
		Get
			Return CType(Me.CurrentRow("utlcapa"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("utlcapa") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 16.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("utlcapo")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property utlcapo() As Decimal
		Get
			Return CType(Me.CurrentRow("utlcapo"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("utlcapo") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 17.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("utltrip")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property utltrip() As Decimal
		Get
			Return CType(Me.CurrentRow("utltrip"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("utltrip") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 18.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("utlscra")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property utlscra() As Decimal
		Get
			Return CType(Me.CurrentRow("utlscra"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("utlscra") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 19, the last Decimal column before the six String exa
	''' columns.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("codcapa")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property codcapa() As Decimal
		Get
			Return CType(Me.CurrentRow("codcapa"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("codcapa") = Value
		End Set
	End Property

	''' <summary>
	''' String column with a recorded length of 2 and enum value 20.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("exa_01_02")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property exa_01_02() As String
		Get
			Return CType(Me.CurrentRow("exa_01_02"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("exa_01_02") = Value
		End Set
	End Property

	''' <summary>
	''' String column with a recorded length of 2 and enum value 21.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("exa_03_04")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property exa_03_04() As String
		Get
			Return CType(Me.CurrentRow("exa_03_04"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("exa_03_04") = Value
		End Set
	End Property

	''' <summary>
	''' String column with a recorded length of 2 and enum value 22.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("exa_05_06")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property exa_05_06() As String
		Get
			Return CType(Me.CurrentRow("exa_05_06"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("exa_05_06") = Value
		End Set
	End Property

	''' <summary>
	''' String column with enum value 23. It is the only exa column with a recorded length of 5; the
	''' others record 2.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("exa_07_11")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property exa_07_11() As String
		Get
			Return CType(Me.CurrentRow("exa_07_11"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("exa_07_11") = Value
		End Set
	End Property


	''' <summary>
	''' String column with a recorded length of 2 and enum value 24.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("exa_12_13")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property exa_12_13() As String
		Get
			Return CType(Me.CurrentRow("exa_12_13"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("exa_12_13") = Value
		End Set
	End Property

	''' <summary>
	''' String column with a recorded length of 2 and enum value 25.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("exa_14_15")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property exa_14_15() As String
		Get
			Return CType(Me.CurrentRow("exa_14_15"), String)
		End Get
		Set(ByVal Value As String)
			Me.CurrentRow("exa_14_15") = Value
		End Set
	End Property

	''' <summary>
	''' Decimal column with enum value 26, the last column in every list. New columns added after it
	''' continue from index and enum value 27, which CUSTOM_FIELD currently holds.
	''' </summary>
	<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
	<MicroFour.StrataFrame.UI.Windows.Forms.BusinessFieldDisplayInEditor(), System.ComponentModel.Browsable(False)> _
	<System.ComponentModel.Description("formarc")> _
	<System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
	Public Property formarc() As Decimal
		Get
			Return CType(Me.CurrentRow("formarc"), Decimal)
		End Get
		Set(ByVal Value As Decimal)
			Me.CurrentRow("formarc") = Value
		End Set
	End Property

#End Region

	''' <summary>
	''' Tells the base which enum names this layer's fields. It is the same enum whose members are
	''' the values in FieldEnums and the generic argument of the field-security event args.
	''' </summary>
	Public Overrides Function GetFieldEnumType() As System.Type
		Return GetType(CigarroFieldNames)
	End Function

	''' <summary>
	''' Builds the typed args that OnCheckFieldSecurity later casts. Because this method creates
	''' CheckFieldSecurityEventArgs(Of CigarroFieldNames), the DirectCast there succeeds for any
	''' args made here.
	''' </summary>
	Protected Overrides Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As MicroFour.StrataFrame.Security.PermissionInfo) As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase
		Return New CheckFieldSecurityEventArgs(Of CigarroFieldNames)(Field, CustomField, PermissionKey, Perm)
	End Function

	''' <summary>
	''' Typed event, so handlers receive the field as a CigarroFieldNames value rather than a plain
	''' System.Enum.
	''' </summary>
	Public Event CheckFieldSecurity As CheckFieldSecurityEventHandler
	Public Delegate Sub CheckFieldSecurityEventHandler(ByVal sender As Object, ByVal e As CheckFieldSecurityEventArgs(Of CigarroFieldNames))

	''' <summary>
	''' DirectCast throws InvalidCastException for args of any other type. When no handler is
	''' subscribed, RaiseEvent does nothing.
	''' </summary>
	Protected Overrides Sub OnCheckFieldSecurity(ByVal e As MicroFour.StrataFrame.Business.CheckFieldSecurityEventArgsBase)
		RaiseEvent CheckFieldSecurity(Me, DirectCast(e, CheckFieldSecurityEventArgs(Of CigarroFieldNames)))
	End Sub

	' Define the custom field property descriptor for this layer.
#Region " Code inserted by StrataFrame.  Do not modify!!! "
	''' <summary>
	''' Shared by all instances; starts False.
	''' </summary>
	Private Shared _AreCustomDescriptorsEvaluated As Boolean = False
	''' <summary>
	''' Each read returns the previous flag and then sets it to True. The first read in the process
	''' returns False, and every later read, from any instance, returns True. The "not evaluated"
	''' answer is therefore given exactly once per process.
	''' </summary>
	Protected Overrides ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
		Get
			Dim evald As Boolean = _AreCustomDescriptorsEvaluated
			_AreCustomDescriptorsEvaluated = True
			Return evald
		End Get
	End Property

	''' <summary>
	''' Capacity 32 only presizes the dictionary. The shared constructor adds 27 descriptors to it,
	''' one per column, keyed by column name.
	''' </summary>
	Private Shared _PropertyDescriptors As New MicroFour.StrataFrame.Business.PropertyDescriptorDictionary(32)
	Protected Overrides ReadOnly Property PropertyDescriptors() As MicroFour.StrataFrame.Business.PropertyDescriptorDictionary
		Get
			Return _PropertyDescriptors
		End Get
	End Property

	''' <summary>
	''' Type returned by every descriptor's ComponentType. It is set before the Shared Sub New body
	''' runs, because shared field initializers run first, in declaration order.
	''' </summary>
	Private Shared _ComponentType As Type = GetType(Cigarro)
	''' <summary>
	''' Runs once, before the type is first used, and fills every shared collection. Dictionary.Add
	''' throws ArgumentException on a repeated key, which surfaces as TypeInitializationException
	''' and leaves the class unusable, so each name may appear only once in each block.
	''' </summary>
	Shared Sub New()
#Region " The Business Field Property Descriptors "
		' Each descriptor is created once here and shared by every instance. It reaches a
		' particular instance through the component argument of GetValue and SetValue.
		_PropertyDescriptors.Add("codmarc", New Field_codmarc_Descriptor)
		_PropertyDescriptors.Add("desmarc", New Field_desmarc_Descriptor)
		_PropertyDescriptors.Add("dcomarc", New Field_dcomarc_Descriptor)
		_PropertyDescriptors.Add("codclie", New Field_codclie_Descriptor)
		_PropertyDescriptors.Add("diamarc", New Field_diamarc_Descriptor)
		_PropertyDescriptors.Add("diamaxi", New Field_diamaxi_Descriptor)
		_PropertyDescriptors.Add("diamini", New Field_diamini_Descriptor)
		_PropertyDescriptors.Add("pesmarc", New Field_pesmarc_Descriptor)
		_PropertyDescriptors.Add("pesmaxi", New Field_pesmaxi_Descriptor)
		_PropertyDescriptors.Add("pesmini", New Field_pesmini_Descriptor)
		_PropertyDescriptors.Add("lonmarc", New Field_lonmarc_Descriptor)
		_PropertyDescriptors.Add("porrech", New Field_porrech_Descriptor)
		_PropertyDescriptors.Add("codcpo", New Field_codcpo_Descriptor)
		_PropertyDescriptors.Add("codnomi", New Field_codnomi_Descriptor)
		_PropertyDescriptors.Add("grumarc", New Field_grumarc_Descriptor)
		_PropertyDescriptors.Add("utlcapa", New Field_utlcapa_Descriptor)
		_PropertyDescriptors.Add("utlcapo", New Field_utlcapo_Descriptor)
		_PropertyDescriptors.Add("utltrip", New Field_utltrip_Descriptor)
		_PropertyDescriptors.Add("utlscra", New Field_utlscra_Descriptor)
		_PropertyDescriptors.Add("codcapa", New Field_codcapa_Descriptor)
		_PropertyDescriptors.Add("exa_01_02", New Field_exa_01_02_Descriptor)
		_PropertyDescriptors.Add("exa_03_04", New Field_exa_03_04_Descriptor)
		_PropertyDescriptors.Add("exa_05_06", New Field_exa_05_06_Descriptor)
		_PropertyDescriptors.Add("exa_07_11", New Field_exa_07_11_Descriptor)
		_PropertyDescriptors.Add("exa_12_13", New Field_exa_12_13_Descriptor)
		_PropertyDescriptors.Add("exa_14_15", New Field_exa_14_15_Descriptor)
		_PropertyDescriptors.Add("formarc", New Field_formarc_Descriptor)
#End Region
#Region " The Available Fields Lists "
		' Replaces the list built by the field initializer. The 27 names added below follow the
		' same order as AllFieldNames and the enum.
		_AllFieldsList = New System.Collections.Generic.List(Of String)(27)
		_AllFieldsList.Add("codmarc")
		_AllFieldsList.Add("desmarc")
		_AllFieldsList.Add("dcomarc")
		_AllFieldsList.Add("codclie")
		_AllFieldsList.Add("diamarc")
		_AllFieldsList.Add("diamaxi")
		_AllFieldsList.Add("diamini")
		_AllFieldsList.Add("pesmarc")
		_AllFieldsList.Add("pesmaxi")
		_AllFieldsList.Add("pesmini")
		_AllFieldsList.Add("lonmarc")
		_AllFieldsList.Add("porrech")
		_AllFieldsList.Add("codcpo")
		_AllFieldsList.Add("codnomi")
		_AllFieldsList.Add("grumarc")
		_AllFieldsList.Add("utlcapa")
		_AllFieldsList.Add("utlcapo")
		_AllFieldsList.Add("utltrip")
		_AllFieldsList.Add("utlscra")
		_AllFieldsList.Add("codcapa")
		_AllFieldsList.Add("exa_01_02")
		_AllFieldsList.Add("exa_03_04")
		_AllFieldsList.Add("exa_05_06")
		_AllFieldsList.Add("exa_07_11")
		_AllFieldsList.Add("exa_12_13")
		_AllFieldsList.Add("exa_14_15")
		_AllFieldsList.Add("formarc")
#End Region
#Region " The Field Db Types Dictionary "
		' Two DbTypes occur here: AnsiString for the 12 String columns and Decimal for the 15
		' numeric ones. Each entry must match the CLR type given to the same column in
		' CreateTableSchema.
		_FieldDbTypes.Add("codmarc", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("desmarc", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("dcomarc", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("codclie", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("diamarc", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("diamaxi", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("diamini", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("pesmarc", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("pesmaxi", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("pesmini", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("lonmarc", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("porrech", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("codcpo", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("codnomi", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("grumarc", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("utlcapa", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("utlcapo", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("utltrip", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("utlscra", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("codcapa", System.Data.DbType.Decimal)
		_FieldDbTypes.Add("exa_01_02", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("exa_03_04", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("exa_05_06", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("exa_07_11", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("exa_12_13", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("exa_14_15", System.Data.DbType.AnsiString)
		_FieldDbTypes.Add("formarc", System.Data.DbType.Decimal)
#End Region
#Region " The Business Field Enum Dictionary "
		' 28 entries: the 27 columns plus CUSTOM_FIELD, which maps a name that has no column to
		' the enum's last value, 27.
		_FieldEnums.Add("codmarc", CigarroFieldNames.codmarc)
		_FieldEnums.Add("desmarc", CigarroFieldNames.desmarc)
		_FieldEnums.Add("dcomarc", CigarroFieldNames.dcomarc)
		_FieldEnums.Add("codclie", CigarroFieldNames.codclie)
		_FieldEnums.Add("diamarc", CigarroFieldNames.diamarc)
		_FieldEnums.Add("diamaxi", CigarroFieldNames.diamaxi)
		_FieldEnums.Add("diamini", CigarroFieldNames.diamini)
		_FieldEnums.Add("pesmarc", CigarroFieldNames.pesmarc)
		_FieldEnums.Add("pesmaxi", CigarroFieldNames.pesmaxi)
		_FieldEnums.Add("pesmini", CigarroFieldNames.pesmini)
		_FieldEnums.Add("lonmarc", CigarroFieldNames.lonmarc)
		_FieldEnums.Add("porrech", CigarroFieldNames.porrech)
		_FieldEnums.Add("codcpo", CigarroFieldNames.codcpo)
		_FieldEnums.Add("codnomi", CigarroFieldNames.codnomi)
		_FieldEnums.Add("grumarc", CigarroFieldNames.grumarc)
		_FieldEnums.Add("utlcapa", CigarroFieldNames.utlcapa)
		_FieldEnums.Add("utlcapo", CigarroFieldNames.utlcapo)
		_FieldEnums.Add("utltrip", CigarroFieldNames.utltrip)
		_FieldEnums.Add("utlscra", CigarroFieldNames.utlscra)
		_FieldEnums.Add("codcapa", CigarroFieldNames.codcapa)
		_FieldEnums.Add("exa_01_02", CigarroFieldNames.exa_01_02)
		_FieldEnums.Add("exa_03_04", CigarroFieldNames.exa_03_04)
		_FieldEnums.Add("exa_05_06", CigarroFieldNames.exa_05_06)
		_FieldEnums.Add("exa_07_11", CigarroFieldNames.exa_07_11)
		_FieldEnums.Add("exa_12_13", CigarroFieldNames.exa_12_13)
		_FieldEnums.Add("exa_14_15", CigarroFieldNames.exa_14_15)
		_FieldEnums.Add("formarc", CigarroFieldNames.formarc)
		_FieldEnums.Add("CUSTOM_FIELD", CigarroFieldNames.CUSTOM_FIELD)
#End Region
#Region " The Field Lengths Dictionary "
		' String lengths as character counts: codmarc 5, desmarc 35, dcomarc 20, lonmarc 8,
		' exa_07_11 5 and the other String columns 2. Each Decimal column records 0.
		_FieldLengths.Add("codmarc", 5)
		_FieldLengths.Add("desmarc", 35)
		_FieldLengths.Add("dcomarc", 20)
		_FieldLengths.Add("codclie", 0)
		_FieldLengths.Add("diamarc", 2)
		_FieldLengths.Add("diamaxi", 0)
		_FieldLengths.Add("diamini", 0)
		_FieldLengths.Add("pesmarc", 0)
		_FieldLengths.Add("pesmaxi", 0)
		_FieldLengths.Add("pesmini", 0)
		_FieldLengths.Add("lonmarc", 8)
		_FieldLengths.Add("porrech", 0)
		_FieldLengths.Add("codcpo", 0)
		_FieldLengths.Add("codnomi", 0)
		_FieldLengths.Add("grumarc", 2)
		_FieldLengths.Add("utlcapa", 0)
		_FieldLengths.Add("utlcapo", 0)
		_FieldLengths.Add("utltrip", 0)
		_FieldLengths.Add("utlscra", 0)
		_FieldLengths.Add("codcapa", 0)
		_FieldLengths.Add("exa_01_02", 2)
		_FieldLengths.Add("exa_03_04", 2)
		_FieldLengths.Add("exa_05_06", 2)
		_FieldLengths.Add("exa_07_11", 5)
		_FieldLengths.Add("exa_12_13", 2)
		_FieldLengths.Add("exa_14_15", 2)
		_FieldLengths.Add("formarc", 0)
#End Region
#Region " The Field Native DbTypes Dictionary (Sql Server Specific) "
		' Uses only the numbers 201 and 131, paired one to one with AnsiString and Decimal in the
		' DbTypes block above. A new column should copy the number used by existing columns of the
		' same type.
		_FieldNativeDbTypes.Add("codmarc", 201)
		_FieldNativeDbTypes.Add("desmarc", 201)
		_FieldNativeDbTypes.Add("dcomarc", 201)
		_FieldNativeDbTypes.Add("codclie", 131)
		_FieldNativeDbTypes.Add("diamarc", 201)
		_FieldNativeDbTypes.Add("diamaxi", 131)
		_FieldNativeDbTypes.Add("diamini", 131)
		_FieldNativeDbTypes.Add("pesmarc", 131)
		_FieldNativeDbTypes.Add("pesmaxi", 131)
		_FieldNativeDbTypes.Add("pesmini", 131)
		_FieldNativeDbTypes.Add("lonmarc", 201)
		_FieldNativeDbTypes.Add("porrech", 131)
		_FieldNativeDbTypes.Add("codcpo", 131)
		_FieldNativeDbTypes.Add("codnomi", 131)
		_FieldNativeDbTypes.Add("grumarc", 201)
		_FieldNativeDbTypes.Add("utlcapa", 131)
		_FieldNativeDbTypes.Add("utlcapo", 131)
		_FieldNativeDbTypes.Add("utltrip", 131)
		_FieldNativeDbTypes.Add("utlscra", 131)
		_FieldNativeDbTypes.Add("codcapa", 131)
		_FieldNativeDbTypes.Add("exa_01_02", 201)
		_FieldNativeDbTypes.Add("exa_03_04", 201)
		_FieldNativeDbTypes.Add("exa_05_06", 201)
		_FieldNativeDbTypes.Add("exa_07_11", 201)
		_FieldNativeDbTypes.Add("exa_12_13", 201)
		_FieldNativeDbTypes.Add("exa_14_15", 201)
		_FieldNativeDbTypes.Add("formarc", 131)
#End Region
	End Sub
#End Region
#Region " Field Property Descriptors "
	''' <summary>
	''' Binding descriptor for codmarc. GetValue and SetValue go through the typed property rather
	''' than the DataRow, so they share the property's casts and its DBNull behaviour. The component
	''' must be a Cigarro, or CType throws InvalidCastException.
	''' </summary>
	Private Class Field_codmarc_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("codmarc")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).codmarc
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			' CType(Value, String) follows VB conversion rules, so a non-string value such as a
			' number is stored as its text form.
			CType(component, Cigarro).codmarc = CType(Value, String)
		End Sub

		''' <summary>
		''' An instance field, but every instance sets the same type, String, which matches the
		''' column's type in CreateTableSchema.
		''' </summary>
		Private _PropertyType As Type = GetType(String)
		Public Overrides ReadOnly Property PropertyType() As System.Type
			Get
				Return _PropertyType
			End Get
		End Property

		''' <summary>
		''' Returns the outer class's shared _ComponentType; a nested class can read Cigarro's
		''' private shared members.
		''' </summary>
		Public Overrides ReadOnly Property ComponentType() As System.Type
			Get
				Return _ComponentType
			End Get
		End Property

	End Class


	''' <summary>
	''' Descriptor for desmarc, registered under the key "desmarc" in PropertyDescriptors; it
	''' follows the same String pattern as the codmarc descriptor.
	''' </summary>
	Private Class Field_desmarc_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("desmarc")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).desmarc
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).desmarc = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for dcomarc. Its PropertyType, String, has to agree with both the property and
	''' the DataColumn type.
	''' </summary>
	Private Class Field_dcomarc_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("dcomarc")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).dcomarc
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).dcomarc = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for the Decimal column codclie. SetValue's CType(Value, Decimal) parses numeric
	''' text using the current culture, and a Nothing value becomes 0 rather than a null column.
	''' </summary>
	Private Class Field_codclie_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("codclie")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).codclie
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).codclie = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for diamarc. Although neighbouring columns are Decimal, this one converts values
	''' with CType(Value, String).
	''' </summary>
	Private Class Field_diamarc_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("diamarc")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).diamarc
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).diamarc = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for diamaxi, which converts values the same way as the codclie descriptor: text
	''' is parsed by VB rules and Nothing becomes 0.
	''' </summary>
	Private Class Field_diamaxi_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("diamaxi")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).diamaxi
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).diamaxi = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for diamini, a Decimal column with the same conversion rules as diamaxi.
	''' </summary>
	Private Class Field_diamini_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("diamini")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).diamini
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).diamini = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for pesmarc. A value that cannot be converted to Decimal throws from SetValue
	''' before the row is touched.
	''' </summary>
	Private Class Field_pesmarc_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("pesmarc")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).pesmarc
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).pesmarc = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for pesmaxi, a Decimal column with enum value 8.
	''' </summary>
	Private Class Field_pesmaxi_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("pesmaxi")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).pesmaxi
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).pesmaxi = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for pesmini, a Decimal column with enum value 9.
	''' </summary>
	Private Class Field_pesmini_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("pesmini")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).pesmini
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).pesmini = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for lonmarc, the only String column between the pes group and porrech.
	''' </summary>
	Private Class Field_lonmarc_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("lonmarc")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).lonmarc
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).lonmarc = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for porrech, a Decimal column with enum value 11.
	''' </summary>
	Private Class Field_porrech_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("porrech")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).porrech
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).porrech = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for codcpo, a Decimal column with enum value 12.
	''' </summary>
	Private Class Field_codcpo_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("codcpo")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).codcpo
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).codcpo = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for codnomi, a Decimal column with enum value 13.
	''' </summary>
	Private Class Field_codnomi_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("codnomi")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).codnomi
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).codnomi = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for grumarc, a String column with a recorded length of 2.
	''' </summary>
	Private Class Field_grumarc_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("grumarc")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).grumarc
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).grumarc = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for utlcapa, the first of the four utl Decimal descriptors, all of which share
	''' the same shape.
	''' </summary>
	Private Class Field_utlcapa_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("utlcapa")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).utlcapa
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).utlcapa = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for utlcapo, a Decimal column with enum value 16.
	''' </summary>
	Private Class Field_utlcapo_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("utlcapo")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).utlcapo
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).utlcapo = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for utltrip, a Decimal column with enum value 17.
	''' </summary>
	Private Class Field_utltrip_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("utltrip")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).utltrip
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).utltrip = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for utlscra, a Decimal column with enum value 18.
	''' </summary>
	Private Class Field_utlscra_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("utlscra")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).utlscra
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).utlscra = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for codcapa, a Decimal column with enum value 19.
	''' </summary>
	Private Class Field_codcapa_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("codcapa")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).codcapa
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).codcapa = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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
	''' Descriptor for exa_01_02, the first of the six String exa descriptors, which differ only in
	''' column name.
	''' </summary>
	Private Class Field_exa_01_02_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("exa_01_02")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).exa_01_02
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).exa_01_02 = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for exa_03_04, a String column with enum value 21.
	''' </summary>
	Private Class Field_exa_03_04_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("exa_03_04")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).exa_03_04
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).exa_03_04 = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for exa_05_06, a String column with enum value 22.
	''' </summary>
	Private Class Field_exa_05_06_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("exa_05_06")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).exa_05_06
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).exa_05_06 = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for exa_07_11, the exa column with a recorded length of 5.
	''' </summary>
	Private Class Field_exa_07_11_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("exa_07_11")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).exa_07_11
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).exa_07_11 = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for exa_12_13, a String column with enum value 24.
	''' </summary>
	Private Class Field_exa_12_13_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("exa_12_13")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).exa_12_13
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).exa_12_13 = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for exa_14_15, a String column with enum value 25.
	''' </summary>
	Private Class Field_exa_14_15_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("exa_14_15")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).exa_14_15
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).exa_14_15 = CType(Value, String)
		End Sub

		Private _PropertyType As Type = GetType(String)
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
	''' Descriptor for formarc, the last Decimal column. A new column needs its own descriptor class
	''' like this one, plus a matching Add in the shared constructor.
	''' </summary>
	Private Class Field_formarc_Descriptor
		Inherits FieldPropertyDescriptor

		Sub New()
			MyBase.New("formarc")
		End Sub

		Public Overrides Function GetValue(ByVal component As Object) As Object
			Return CType(component, Cigarro).formarc
		End Function

		Public Overrides Sub SetValue(ByVal component As Object, ByVal Value As Object)
			CType(component, Cigarro).formarc = CType(Value, Decimal)
		End Sub

		Private _PropertyType As Type = GetType(Decimal)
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


#End Region

	''' <summary>
	''' Parameterless constructor. After the base and designer setup, it hooks the rule and
	''' default-value handlers once for this instance.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		AddHandlers()
	End Sub

	''' <summary>
	''' Adds the instance to Container, so disposing the container also disposes this object. A
	''' Nothing container throws NullReferenceException before the handlers are hooked.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New(ByVal Container As System.ComponentModel.IContainer)
		MyBase.New()
		Container.Add(Me)
		'Required by the Windows Form Designer
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		AddHandlers()
	End Sub

	''' <summary>
	''' Deserialization constructor, used because the class is Serializable. The base restores state
	''' from info, and AddHandlers runs here as well because this path does not go through the other
	''' constructors.
	''' </summary>
	Protected Sub New(ByVal info As System.Runtime.Serialization.SerializationInfo, ByVal context As System.Runtime.Serialization.StreamingContext)
		MyBase.New(info, context)
		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call
		AddHandlers()
	End Sub

	''' <summary>
	''' Subscribes the two private handlers to base events. Each constructor calls this exactly
	''' once; a second call would make each handler run twice per event.
	''' </summary>
	Private Sub AddHandlers()
		AddHandler Me.CheckRulesOnCurrentRow, AddressOf Me.Cigarro_CheckRulesOnCurrentRow
		AddHandler Me.SetDefaultValues, AddressOf Me.Cigarro_SetDefaultValues
	End Sub

	''' <summary>
	''' Loads every row and every column of spmarcf0 with no filter, passing the SQL text to the
	''' base FillDataTable.
	''' </summary>
	Public Sub FillAll()

		Me.FillDataTable("select * from spmarcf0")

	End Sub

	''' <summary>
	''' Same query limited to 100 rows. With no ORDER BY, SQL Server does not define which 100 rows
	''' are returned.
	''' </summary>
	Public Sub FillTop100()
		Me.FillDataTable("SELECT TOP 100 * FROM SPMARCF0")
	End Sub

	Public Sub FillByCodMarc(ByVal CodMarc As String)
		Dim cmdSelect = New SqlCommand

		cmdSelect.CommandText = "SELECT * FROM spmarcf0 WHERE codmarc = @cod_marc"
		cmdSelect.Parameters.Add("@cod_marc", SqlDbType.NVarChar)
		cmdSelect.Parameters("@cod_marc").Value = CodMarc

		Me.FillDataTable(cmdSelect)
	End Sub

#Region " Business Methods "
	' Add your own business methods for this layer here.


#End Region

#Region " Business Rules "
	' Add any CheckRules event handlers for this layer here.

	Private Sub Cigarro_CheckRulesOnCurrentRow(ByVal e As MicroFour.StrataFrame.Business.CheckRulesEventArgs)

	End Sub

	''' <summary>
	''' Subscribed to SetDefaultValues in AddHandlers. The body sets no values, so new rows keep
	''' whatever the base and the DataColumns give them.
	''' </summary>
	Private Sub Cigarro_SetDefaultValues()

	End Sub

#End Region

End Class
