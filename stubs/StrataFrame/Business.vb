' Stand-in for the StrataFrame framework's business layer, written from TicketsFabrica's calls.
Imports MicroFour.StrataFrame.Data
Imports MicroFour.StrataFrame.Security

Namespace Business

    Public Enum BusinessEditingState
        Idle = 0
        Editing = 1
        Adding = 2
    End Enum

    ''' <summary>
    ''' The rows of one table, a position among them and an editing state. The subclass describes
    ''' the table; data binding reaches its fields through the subclass's property descriptors.
    ''' </summary>
    <Serializable()> _
    Public MustInherit Class BusinessLayer
        Inherits Component
        Implements ISerializable, ICustomTypeDescriptor

        Private ReadOnly _CurrentDataTable As DataTable
        Private _CurrentRowIndex As Integer = -1
        Private _EditingState As BusinessEditingState = BusinessEditingState.Idle
        Private ReadOnly _BrokenRules As New List(Of String)

        Public Event Navigated(ByVal e As NavigatedEventArgs)
        Public Event EditingStateChanged(ByVal e As EditingStateChangedEventArgs)
        Public Event AfterAddNew(ByVal e As EventArgs)
        Public Event BeforeSave(ByVal e As BeforeSaveUndoEventArgs)
        Public Event CheckRulesOnCurrentRow(ByVal e As CheckRulesEventArgs)
        Public Event SetDefaultValues()
        ''' <summary>
        ''' Raised before Navigated, EditingStateChanged and AfterAddNew, so that bound controls show
        ''' the current row before the form's handlers read them.
        ''' </summary>
        Friend Event BoundDataChanged()

        Protected Sub New()
            _CurrentDataTable = New DataTable(TableName)
            _CurrentDataTable.Columns.AddRange(CreateTableSchema())
        End Sub

        Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
            _CurrentDataTable = CType(info.GetValue("Rows", GetType(DataTable)), DataTable)
            _CurrentRowIndex = info.GetInt32("Position")
        End Sub

        Public Overridable Sub GetObjectData(ByVal info As SerializationInfo, ByVal context As StreamingContext) Implements ISerializable.GetObjectData
            info.AddValue("Rows", _CurrentDataTable)
            info.AddValue("Position", _CurrentRowIndex)
        End Sub

#Region " What the subclass describes "

        Protected MustOverride ReadOnly Property AllFieldNames() As String
        Public MustOverride ReadOnly Property Database() As String
        Public MustOverride ReadOnly Property PrimaryKeyFields() As String()
        Public MustOverride ReadOnly Property TableName() As String
        Public MustOverride ReadOnly Property TableSchema() As String
        Protected MustOverride Function CreateTableSchema() As DataColumn()
        Public MustOverride ReadOnly Property AllFieldsList() As List(Of String)
        Public MustOverride ReadOnly Property FieldDbTypes() As Dictionary(Of String, DbType)
        Public MustOverride ReadOnly Property FieldEnums() As BusinessLayerFieldEnumDictionary
        Public MustOverride ReadOnly Property FieldLengths() As Dictionary(Of String, Integer)
        Public MustOverride ReadOnly Property FieldNativeDbTypes() As Dictionary(Of String, Integer)
        Public MustOverride ReadOnly Property FieldPermissionKeys() As Dictionary(Of String, String)
        Public MustOverride Function GetFieldEnumType() As Type
        ''' <summary>
        ''' Nothing in this stub calls CreateNewFieldSecurityEventArgs or OnCheckFieldSecurity, and
        ''' FieldPermissionKeys is never read. Field permissions therefore never limit a bound field
        ''' here, unlike StrataFrame's business layer, which checks them.
        ''' </summary>
        Protected MustOverride Function CreateNewFieldSecurityEventArgs(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As PermissionInfo) As CheckFieldSecurityEventArgsBase
        Protected MustOverride Sub OnCheckFieldSecurity(ByVal e As CheckFieldSecurityEventArgsBase)
        Protected MustOverride ReadOnly Property AreCustomDescriptorsEvaluated() As Boolean
        Protected MustOverride ReadOnly Property PropertyDescriptors() As PropertyDescriptorDictionary

        ''' <summary>
        ''' RequiredFields is stored, but nothing in this stub reads it. Save adds no broken rule
        ''' for an empty required field, unlike StrataFrame's business layer, which checks these
        ''' fields itself when it checks the rules.
        ''' </summary>
        <Browsable(False)> _
        Public Overridable Property RequiredFields() As RequiredFieldsCollection

        <Browsable(False)> _
        Public Overridable Property ParentRelationship() As IBusinessParentRelationship

#End Region

#Region " Settings the designer makes "

        Public Property DataSourceKey() As String = ""

        Public Property ParentContainer() As ContainerControl

        Public Property SynchronizingObject() As ISynchronizeInvoke

#End Region

#Region " Rows and navigation "

        ''' <summary>
        ''' The row at the current position; Nothing when the object holds no row.
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property CurrentRow() As DataRow
            Get
                If _CurrentRowIndex < 0 OrElse _CurrentRowIndex >= _CurrentDataTable.Rows.Count Then Return Nothing
                Return _CurrentDataTable.Rows(_CurrentRowIndex)
            End Get
        End Property

        <Browsable(False)> _
        Public ReadOnly Property CurrentDataTable() As DataTable
            Get
                Return _CurrentDataTable
            End Get
        End Property

        <Browsable(False)> _
        Public ReadOnly Property EditingState() As BusinessEditingState
            Get
                Return _EditingState
            End Get
        End Property

        Public Sub FillDataTable(ByVal sql As String)
            Using command As New SqlClient.SqlCommand(sql)
                FillDataTable(command)
            End Using
        End Sub

        ''' <summary>
        ''' Replaces the rows with those that the command returns and goes to the first one.
        ''' </summary>
        Public Sub FillDataTable(ByVal command As DbCommand)
            _CurrentDataTable.Rows.Clear()
            DataLayer.GetDataSource(DataSourceKey).Fill(command, _CurrentDataTable)
            _CurrentDataTable.AcceptChanges()
            _EditingState = BusinessEditingState.Idle
            NavigateTo(0)
        End Sub

        ''' <summary>
        ''' Replaces the rows with a copy of another object's rows.
        ''' </summary>
        Friend Sub CopyDataFrom(ByVal source As BusinessLayer, ByVal position As Integer)
            _CurrentDataTable.Rows.Clear()
            For Each row As DataRow In source.CurrentDataTable.Rows
                _CurrentDataTable.ImportRow(row)
            Next
            _EditingState = BusinessEditingState.Idle
            NavigateTo(position)
        End Sub

        ''' <summary>
        ''' Goes to the first loaded row that matches a DataTable filter expression.
        ''' </summary>
        Public Function Seek(ByVal filter As String) As Boolean
            Dim found As DataRow() = _CurrentDataTable.Select(filter)
            If found.Length = 0 Then Return False
            NavigateTo(_CurrentDataTable.Rows.IndexOf(found(0)))
            Return True
        End Function

        Public Sub MoveFirst()
            NavigateTo(0)
        End Sub

        Public Sub MovePrevious()
            If _CurrentRowIndex > 0 Then NavigateTo(_CurrentRowIndex - 1)
        End Sub

        Public Sub MoveNext()
            If _CurrentRowIndex < _CurrentDataTable.Rows.Count - 1 Then NavigateTo(_CurrentRowIndex + 1)
        End Sub

        Public Sub MoveLast()
            NavigateTo(_CurrentDataTable.Rows.Count - 1)
        End Sub

        ''' <summary>
        ''' Goes to the row at the index, kept within the rows, and raises Navigated when there is
        ''' one; an empty object only refreshes its bound controls.
        ''' </summary>
        Private Sub NavigateTo(ByVal index As Integer)
            _CurrentRowIndex = Math.Min(Math.Max(index, 0), _CurrentDataTable.Rows.Count - 1)
            RaiseEvent BoundDataChanged()
            If CurrentRow IsNot Nothing Then RaiseEvent Navigated(New NavigatedEventArgs())
        End Sub

#End Region

#Region " Editing "

        ''' <summary>
        ''' Adds a row in which every field holds a value (empty text, zero, False or today), so the
        ''' typed properties can read it, and goes to it.
        ''' </summary>
        Public Sub Add()
            Dim row As DataRow = _CurrentDataTable.NewRow()
            For Each column As DataColumn In _CurrentDataTable.Columns
                If column.DataType Is GetType(String) Then
                    row(column) = ""
                ElseIf column.DataType Is GetType(Date) Then
                    row(column) = Date.Today
                Else
                    row(column) = Convert.ChangeType(0, column.DataType, CultureInfo.InvariantCulture)
                End If
            Next
            _CurrentDataTable.Rows.Add(row)
            _CurrentRowIndex = _CurrentDataTable.Rows.Count - 1
            RaiseEvent SetDefaultValues()
            SetEditingState(BusinessEditingState.Adding)
            RaiseEvent AfterAddNew(EventArgs.Empty)
        End Sub

        Public Sub Edit()
            If CurrentRow IsNot Nothing Then SetEditingState(BusinessEditingState.Editing)
        End Sub

        ''' <summary>
        ''' Drops the current row's changes; a row that was being added is removed.
        ''' </summary>
        Public Sub Undo()
            If _EditingState = BusinessEditingState.Adding Then
                _CurrentDataTable.Rows.RemoveAt(_CurrentRowIndex)
                _CurrentRowIndex = Math.Min(_CurrentRowIndex, _CurrentDataTable.Rows.Count - 1)
            ElseIf CurrentRow IsNot Nothing Then
                CurrentRow.RejectChanges()
            End If
            SetEditingState(BusinessEditingState.Idle)
        End Sub

        ''' <summary>
        ''' The broken rules that refused the last save, each as "field: message".
        ''' </summary>
        <Browsable(False)> _
        Public ReadOnly Property BrokenRules() As List(Of String)
            Get
                Return _BrokenRules
            End Get
        End Property

        Protected Sub AddBrokenRule(ByVal Field As System.Enum, ByVal ErrorMessage As String)
            AddBrokenRule(Field.ToString(), ErrorMessage)
        End Sub

        Protected Sub AddBrokenRule(ByVal FieldName As String, ByVal ErrorMessage As String)
            _BrokenRules.Add(FieldName & ": " & ErrorMessage)
        End Sub

        ''' <summary>
        ''' This stub stores the key itself as the message text in both overloads. StrataFrame's own
        ''' version looks the key up as a localized message.
        ''' </summary>
        Protected Sub AddBrokenRuleByKey(ByVal Field As System.Enum, ByVal ErrorMessageKey As String)
            AddBrokenRule(Field.ToString(), ErrorMessageKey)
        End Sub

        Protected Sub AddBrokenRuleByKey(ByVal FieldName As String, ByVal ErrorMessageKey As String)
            AddBrokenRule(FieldName, ErrorMessageKey)
        End Sub

        ''' <summary>
        ''' Checks the rules, lets BeforeSave stamp or cancel, then inserts or updates the current
        ''' row. Returns False when a broken rule or BeforeSave refused the save.
        ''' </summary>
        Public Function Save() As Boolean
            If _EditingState = BusinessEditingState.Idle OrElse CurrentRow Is Nothing Then Return True
            _BrokenRules.Clear()
            RaiseEvent CheckRulesOnCurrentRow(New CheckRulesEventArgs())
            If _BrokenRules.Count > 0 Then Return False
            Dim before As New BeforeSaveUndoEventArgs()
            RaiseEvent BeforeSave(before)
            If before.Cancel Then Return False

            Dim row As DataRow = CurrentRow
            Dim values As New Dictionary(Of String, Object)
            Dim names As New List(Of String)
            For Each field As String In AllFieldsList
                values("@" & field) = row(field)
            Next
            If _EditingState = BusinessEditingState.Adding Then
                Dim generatedKey As Boolean = PrimaryKeyFields.Length = 1
                For Each field As String In AllFieldsList
                    If Not (generatedKey AndAlso field = PrimaryKeyFields(0)) Then names.Add(field)
                Next
                Dim rowId As Long = DataLayer.GetDataSource(DataSourceKey).Execute("INSERT INTO " & QualifiedTableName() & " (" & _
                    String.Join(", ", names) & ") VALUES (@" & String.Join(", @", names) & ")", values)
                If generatedKey Then row(PrimaryKeyFields(0)) = Convert.ChangeType(rowId, _CurrentDataTable.Columns(PrimaryKeyFields(0)).DataType, CultureInfo.InvariantCulture)
            Else
                For Each field As String In AllFieldsList
                    If Array.IndexOf(PrimaryKeyFields, field) < 0 Then names.Add(field & " = @" & field)
                Next
                DataLayer.GetDataSource(DataSourceKey).Execute("UPDATE " & QualifiedTableName() & " SET " & String.Join(", ", names) & _
                    " WHERE " & PrimaryKeyCondition("update"), values)
            End If
            row.AcceptChanges()
            SetEditingState(BusinessEditingState.Idle)
            Return True
        End Function

        ''' <summary>
        ''' Deletes the current row from its table and from the object, then goes to the row that
        ''' took its place.
        ''' </summary>
        Public Sub DeleteCurrentRow()
            Dim row As DataRow = CurrentRow
            If row Is Nothing Then Return
            Dim values As New Dictionary(Of String, Object)
            For Each field As String In PrimaryKeyFields
                values("@" & field) = row(field)
            Next
            DataLayer.GetDataSource(DataSourceKey).Execute("DELETE FROM " & QualifiedTableName() & " WHERE " & PrimaryKeyCondition("delete"), values)
            _CurrentDataTable.Rows.Remove(row)
            _EditingState = BusinessEditingState.Idle
            NavigateTo(_CurrentRowIndex)
        End Sub

        Private Function QualifiedTableName() As String
            Return TableSchema & "." & TableName
        End Function

        Private Function PrimaryKeyCondition(ByVal action As String) As String
            If PrimaryKeyFields.Length = 0 Then
                Throw New InvalidOperationException(Me.GetType().Name & " has no PrimaryKeyFields, so it cannot " & action & " a row.")
            End If
            Return String.Join(" AND ", Array.ConvertAll(PrimaryKeyFields, Function(field) field & " = @" & field))
        End Function

        Private Sub SetEditingState(ByVal state As BusinessEditingState)
            _EditingState = state
            RaiseEvent BoundDataChanged()
            RaiseEvent EditingStateChanged(New EditingStateChangedEventArgs(state))
        End Sub

        ''' <summary>
        ''' Gives the SELECT that reads every field of the table, for a search on it.
        ''' </summary>
        Friend Function SelectAllFields() As String
            Return "SELECT " & AllFieldNames & " FROM " & QualifiedTableName()
        End Function

#End Region

#Region " ICustomTypeDescriptor: the fields as properties "

        Private Function GetProperties() As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Return New PropertyDescriptorCollection(PropertyDescriptors.Values.ToArray())
        End Function

        Private Function GetProperties(ByVal attributes() As Attribute) As PropertyDescriptorCollection Implements ICustomTypeDescriptor.GetProperties
            Return GetProperties()
        End Function

        Private Function GetAttributes() As AttributeCollection Implements ICustomTypeDescriptor.GetAttributes
            Return TypeDescriptor.GetAttributes(Me, True)
        End Function

        Private Function GetClassName() As String Implements ICustomTypeDescriptor.GetClassName
            Return TypeDescriptor.GetClassName(Me, True)
        End Function

        Private Function GetComponentName() As String Implements ICustomTypeDescriptor.GetComponentName
            Return TypeDescriptor.GetComponentName(Me, True)
        End Function

        Private Function GetConverter() As TypeConverter Implements ICustomTypeDescriptor.GetConverter
            Return TypeDescriptor.GetConverter(Me, True)
        End Function

        Private Function GetDefaultEvent() As EventDescriptor Implements ICustomTypeDescriptor.GetDefaultEvent
            Return TypeDescriptor.GetDefaultEvent(Me, True)
        End Function

        Private Function GetDefaultProperty() As PropertyDescriptor Implements ICustomTypeDescriptor.GetDefaultProperty
            Return Nothing
        End Function

        Private Function GetEditor(ByVal editorBaseType As Type) As Object Implements ICustomTypeDescriptor.GetEditor
            Return TypeDescriptor.GetEditor(Me, editorBaseType, True)
        End Function

        Private Function GetEvents() As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return TypeDescriptor.GetEvents(Me, True)
        End Function

        Private Function GetEvents(ByVal attributes() As Attribute) As EventDescriptorCollection Implements ICustomTypeDescriptor.GetEvents
            Return TypeDescriptor.GetEvents(Me, attributes, True)
        End Function

        Private Function GetPropertyOwner(ByVal pd As PropertyDescriptor) As Object Implements ICustomTypeDescriptor.GetPropertyOwner
            Return Me
        End Function

#End Region

    End Class

    Public Class NavigatedEventArgs
        Inherits EventArgs
    End Class

    Public Class EditingStateChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal state As BusinessEditingState)
            EditingState = state
        End Sub

        Public ReadOnly Property EditingState() As BusinessEditingState

    End Class

    Public Class CheckRulesEventArgs
        Inherits EventArgs
    End Class

    Public Class RequiredFieldsCollection
        Inherits List(Of String)
    End Class

    Public Interface IBusinessParentRelationship
    End Interface

    Public Class BusinessLayerFieldEnumDictionary
        Inherits Dictionary(Of String, System.Enum)

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub

    End Class

    Public Class PropertyDescriptorDictionary
        Inherits Dictionary(Of String, FieldPropertyDescriptor)

        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub

    End Class

    ''' <summary>
    ''' A business object's field as a property; the subclass reads and writes it through the typed
    ''' property of the same name.
    ''' </summary>
    Public MustInherit Class FieldPropertyDescriptor
        Inherits PropertyDescriptor

        Protected Sub New(ByVal name As String)
            MyBase.New(name, New Attribute() {})
        End Sub

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return False
        End Function

        Public Overrides Sub ResetValue(ByVal component As Object)
        End Sub

        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return False
        End Function

    End Class

    Public MustInherit Class CheckFieldSecurityEventArgsBase
        Inherits EventArgs
    End Class

    Public Class CheckFieldSecurityEventArgs(Of T)
        Inherits CheckFieldSecurityEventArgsBase

        ''' <summary>
        ''' All four arguments are dropped in this stub, so the object carries no field, key or
        ''' permission, unlike StrataFrame's event arguments, which carry them.
        ''' </summary>
        Public Sub New(ByVal Field As System.Enum, ByVal CustomField As String, ByVal PermissionKey As String, ByVal Perm As PermissionInfo)
        End Sub

    End Class

End Namespace

Namespace Security

    Public Class PermissionInfo
    End Class

End Namespace
