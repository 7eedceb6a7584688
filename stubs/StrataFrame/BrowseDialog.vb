' Stand-in for the StrataFrame framework's browse dialog, written from TicketsFabrica's calls.
Imports MicroFour.StrataFrame.Business

Namespace UI

    Public Enum BrowseDialogAllSearchTypes
        BeginsWith = 0
        EqualTo = 8
    End Enum

    Public Enum BrowseDialogDateTimeAction
        None = 0
    End Enum

    Public Enum ListViewColumnPopulationType
        FormattedString = 0
    End Enum

    Public Enum BrowseDialogLayoutType
        None = 0
        SearchFields = 1
        Results = 2
    End Enum

End Namespace

Namespace UI.Windows.Forms

    Public Class SearchFieldItem

        Public Property AllowAdvanced() As Boolean
        Public Property DefaultSearchStyle() As BrowseDialogAllSearchTypes
        Public Property EnumType() As String
        Public Property FieldLabelText() As String
        Public Property FieldMask() As String
        Public Property FieldName() As String
        Public Property IgnoreInitialValueIfNotVisible() As Boolean
        Public Property InitiallyEnabled() As Boolean
        Public Property InitialValue() As String
        Public Property Key() As String
        Public Property PopulationDataSourceSettings() As Object
        Public Property SecurityKey() As String
        Public Property TextMaskFormat() As MaskFormat
        Public Property TimeAction() As BrowseDialogDateTimeAction
        Public Property TopMostText() As String
        Public Property TopMostValue() As String
        Public Property Visible() As Boolean

    End Class

    Public Class BrowseColumnItem

        Public Property ColumnHeaderText() As String
        Public Property ColumnHeaderWidth() As Integer
        Public Property ColumnTextAlignment() As HorizontalAlignment
        Public Property DefaultSort() As SortOrder
        Public Property FormatString() As String
        Public Property PopulationType() As ListViewColumnPopulationType
        Public Property RegExPattern() As String
        Public Property RegExReplacementValue() As String

    End Class

    ''' <summary>
    ''' The result columns: each column's FormatString is applied to the values of the
    ''' DisplayFieldNames, so {1} is the second field named.
    ''' </summary>
    Public Class BrowseResultsPopulationSettings

        Public ReadOnly Property BrowseColumns() As New List(Of BrowseColumnItem)
        Public ReadOnly Property DisplayFieldNames() As New List(Of String)

    End Class

    Public Class BrowseDialogLayoutSettings

        Public Property AllowFormResize() As Boolean
        Public Property BottomPanelContents() As BrowseDialogLayoutType
        Public Property FormSize() As Size
        Public Property LeftSplitterDistance() As Integer
        Public Property ShowBottomPanel() As Boolean
        Public Property ShowSidePanel() As Boolean
        Public Property SidePanelContents() As BrowseDialogLayoutType
        Public Property SideSplitterDistance() As Integer
        Public Property TopPanelContents() As BrowseDialogLayoutType

    End Class

    ''' <summary>
    ''' A search dialog over the table of BusinessObjectType: one input per visible search field,
    ''' the rows found in a list, and OK, which copies them into BusinessObjectToPopulate and goes
    ''' to the chosen one there.
    ''' </summary>
    Public Class BrowseDialog
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property BrowseResultsLayout() As BrowseResultsPopulationSettings
        Public Property BusinessObjectToPopulate() As BusinessLayer
        Public Property BusinessObjectType() As String
        Public ReadOnly Property SearchFields() As New List(Of SearchFieldItem)
        Public Property SetFocusToResultsAfterSearch() As Boolean
        Public Property FormLayout() As BrowseDialogLayoutSettings
        Public Property TickMarks() As Boolean

        Public Function ShowDialog() As DialogResult
            Using dialog As New Form()
                dialog.Text = "Buscar"
                dialog.StartPosition = FormStartPosition.CenterParent
                ' Only FormSize of FormLayout takes effect in this stub; the panel contents,
                ' splitter distances and AllowFormResize are ignored.
                dialog.Size = If(FormLayout Is Nothing, New Size(600, 450), FormLayout.FormSize)
                Dim inputs As New Dictionary(Of SearchFieldItem, TextBox)
                Dim top As Integer = 12
                ' Every visible field becomes a plain, empty, enabled text box in this stub.
                ' InitialValue, InitiallyEnabled, FieldMask and the TopMost entries are not
                ' applied, whereas StrataFrame's dialog applies them.
                For Each item As SearchFieldItem In SearchFields.Where(Function(field) field.Visible)
                    dialog.Controls.Add(New System.Windows.Forms.Label With {.Text = item.FieldLabelText, .Location = New Point(12, top + 3), .AutoSize = True})
                    inputs.Add(item, New TextBox With {.Name = item.FieldName, .Location = New Point(140, top), .Width = 200})
                    dialog.Controls.Add(inputs(item))
                    top += 28
                Next
                Dim search As New System.Windows.Forms.Button With {.Name = "Search", .Text = "Buscar", .Location = New Point(350, 10)}
                Dim results As New ListView With {.Name = "Results", .View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False,
                    .Location = New Point(12, top + 8), .Size = New Size(dialog.ClientSize.Width - 24, dialog.ClientSize.Height - top - 56),
                    .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right}
                For Each column As BrowseColumnItem In BrowseResultsLayout.BrowseColumns
                    results.Columns.Add(column.ColumnHeaderText, column.ColumnHeaderWidth, column.ColumnTextAlignment)
                Next
                Dim accept As New System.Windows.Forms.Button With {.Name = "OK", .Text = "Aceptar", .DialogResult = DialogResult.OK, .Enabled = False,
                    .Location = New Point(dialog.ClientSize.Width - 180, dialog.ClientSize.Height - 36), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
                Dim cancel As New System.Windows.Forms.Button With {.Name = "Cancel", .Text = "Cancelar", .DialogResult = DialogResult.Cancel,
                    .Location = New Point(dialog.ClientSize.Width - 92, dialog.ClientSize.Height - 36), .Anchor = AnchorStyles.Bottom Or AnchorStyles.Right}
                dialog.Controls.AddRange(New Control() {search, results, accept, cancel})
                dialog.AcceptButton = search
                dialog.CancelButton = cancel

                Dim found As BusinessLayer = Nothing
                AddHandler search.Click, Sub()
                                             found = Find(inputs)
                                             results.Items.Clear()
                                             For Each row As DataRow In found.CurrentDataTable.Rows
                                                 Dim values As Object() = BrowseResultsLayout.DisplayFieldNames.Select(Function(name) row(name)).ToArray()
                                                 ' RegExPattern, RegExReplacementValue and
                                                 ' DefaultSort are not applied to the result columns
                                                 ' in this stub. Each cell is only its FormatString
                                                 ' filled with the row's DisplayFieldNames values.
                                                 results.Items.Add(New ListViewItem(BrowseResultsLayout.BrowseColumns.Select(Function(column) String.Format(column.FormatString, values)).ToArray()))
                                             Next
                                         End Sub
                AddHandler results.SelectedIndexChanged, Sub() accept.Enabled = results.SelectedIndices.Count > 0
                AddHandler results.DoubleClick, Sub() accept.PerformClick()

                Dim answer As DialogResult = dialog.ShowDialog()
                If answer = DialogResult.OK Then BusinessObjectToPopulate.CopyDataFrom(found, results.SelectedIndices(0))
                Return answer
            End Using
        End Function

        ''' <summary>
        ''' Fills a new business object of BusinessObjectType with the rows that match the inputs,
        ''' each as a parameter; every row when all inputs are empty.
        ''' </summary>
        Private Function Find(ByVal inputs As Dictionary(Of SearchFieldItem, TextBox)) As BusinessLayer
            Dim objectType As Type = AppDomain.CurrentDomain.GetAssemblies().Select(Function(assembly) assembly.GetType(BusinessObjectType)).First(Function(found) found IsNot Nothing)
            Dim result As BusinessLayer = CType(Activator.CreateInstance(objectType), BusinessLayer)
            result.DataSourceKey = BusinessObjectToPopulate.DataSourceKey
            Using command As New SqlClient.SqlCommand()
                Dim conditions As New List(Of String)
                For Each input As KeyValuePair(Of SearchFieldItem, TextBox) In inputs
                    Dim text As String = input.Value.Text.Trim()
                    If text.Length > 0 Then
                        Dim name As String = "@p" & conditions.Count
                        ' Only BeginsWith gives a LIKE prefix match here, and any other
                        ' DefaultSearchStyle gives an exact match. No control lets the user choose
                        ' a search type, which StrataFrame's dialog offers for each field.
                        Dim beginsWith As Boolean = input.Key.DefaultSearchStyle = BrowseDialogAllSearchTypes.BeginsWith
                        conditions.Add(input.Key.FieldName & If(beginsWith, " LIKE ", " = ") & name)
                        command.Parameters.AddWithValue(name, If(beginsWith, text & "%", text))
                    End If
                Next
                command.CommandText = result.SelectAllFields() & If(conditions.Count > 0, " WHERE " & String.Join(" AND ", conditions), "")
                result.FillDataTable(command)
            End Using
            Return result
        End Function

    End Class

End Namespace
