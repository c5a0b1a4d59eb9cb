' Stand-in for DevExpress.XtraGrid and DevExpress.XtraVerticalGrid (DevExpress is served by no
' registry here), on WinForms: the grid shows and edits its DataSource in a DataGridView, its view
' works on the selected rows, and the property grid is WinForms' PropertyGrid.
Namespace DevExpress.XtraGrid

    ''' <summary>
    ''' Shows its DataSource's items and fields in a DataGridView and writes edits back to them;
    ''' a source that allows new items gets a new-item row, and enum fields are chosen by name.
    ''' The grid's own new row is not used: Mono's loses the first value typed into it.
    ''' </summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize
        Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
        Private dataSourceField As Object
        Private fields As PropertyDescriptorCollection
        Private showing As Boolean
        Public Property MainView As Views.Base.BaseView
        Public ReadOnly Property ViewCollection As New List(Of Views.Base.BaseView)

        Public Sub New()
            Controls.Add(Grid)
            AddHandler Grid.CellEndEdit, AddressOf WriteCell
        End Sub

        Public Property DataSource As Object
            Get
                Return dataSourceField
            End Get
            Set(value As Object)
                If TypeOf dataSourceField Is IBindingList Then RemoveHandler CType(dataSourceField, IBindingList).ListChanged, AddressOf ShowRows
                dataSourceField = value
                If TypeOf value Is IBindingList Then AddHandler CType(value, IBindingList).ListChanged, AddressOf ShowRows
                ShowRows()
            End Set
        End Property

        Private ReadOnly Property CanAdd As Boolean
            Get
                Return TypeOf dataSourceField Is IBindingList AndAlso CType(dataSourceField, IBindingList).AllowNew
            End Get
        End Property

        Private Sub ShowRows()
            If showing Then Return
            showing = True
            Grid.Rows.Clear()
            Grid.Columns.Clear()
            If dataSourceField IsNot Nothing Then
                fields = ListBindingHelper.GetListItemProperties(dataSourceField)
                For Each field As PropertyDescriptor In fields
                    Dim column As DataGridViewColumn = New DataGridViewTextBoxColumn
                    If field.PropertyType.IsEnum Then
                        column = New DataGridViewComboBoxColumn
                        CType(column, DataGridViewComboBoxColumn).Items.AddRange([Enum].GetNames(field.PropertyType))
                    End If
                    column.Name = field.Name
                    column.HeaderText = field.DisplayName
                    column.ReadOnly = field.IsReadOnly
                    Grid.Columns.Add(column)
                Next
                For Each item In ListBindingHelper.GetList(dataSourceField)
                    Grid.Rows.Add(fields.Cast(Of PropertyDescriptor)().Select(Function(f) f.GetValue(item)?.ToString()).ToArray())
                Next
                If CanAdd Then Grid.Rows.Add()
            End If
            showing = False
        End Sub

        ''' <summary>An edited cell goes to its item's field; the first edit of the new-item row adds the item.</summary>
        Private Sub WriteCell(sender As Object, e As DataGridViewCellEventArgs)
            Dim field = fields(e.ColumnIndex)
            Dim text = If(Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value?.ToString(), "")
            If showing OrElse text = "" AndAlso field.PropertyType.IsEnum Then Return
            showing = True
            Dim items = ListBindingHelper.GetList(dataSourceField)
            If e.RowIndex >= items.Count Then
                CType(dataSourceField, IBindingList).AddNew()
                Grid.Rows.Add()
            End If
            field.SetValue(items(e.RowIndex), field.Converter.ConvertFromString(text))
            showing = False
        End Sub

        ''' <summary>
        ''' Removes the items of the rows that the user selected, by a row's header or by one of
        ''' its cells; the new-item row stays. Under Mono a header click selects its row without
        ''' moving the current cell there.
        ''' </summary>
        Friend Sub DeleteSelectedRows()
            Dim items = ListBindingHelper.GetList(dataSourceField)
            Dim rows = Grid.SelectedCells.Cast(Of DataGridViewCell)().Select(Function(c) c.RowIndex).
                Concat(Grid.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index)).
                Where(Function(i) i < items.Count).Distinct().OrderByDescending(Function(i) i).ToList()
            For Each i In rows
                items.RemoveAt(i)
            Next
            If Not TypeOf dataSourceField Is IBindingList Then ShowRows()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class GridColumn
        Public Property FieldName As String
        Public Property Caption As String
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>Columns by position or by field name; a missing name gives Nothing.</summary>
    Public Class GridColumnCollection
        Inherits List(Of GridColumn)

        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return Find(Function(c) c.FieldName = fieldName)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Property GridControl As GridControl
        Public Property Name As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
    End Class

    Public Class OptionsFind
        Public Property ShowFindButton As Boolean = True
        Public Property AlwaysVisible As Boolean
        Public Property FindNullPrompt As String
    End Class

    Public Class GridView
        Inherits Base.BaseView
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsFind As New OptionsFind
        Public ReadOnly Property Columns As New Columns.GridColumnCollection

        Public Sub DeleteSelectedRows()
            GridControl.DeleteSelectedRows()
        End Sub

        Public Sub CloseEditor()
            GridControl.Grid.EndEdit()
        End Sub

        ''' <summary>Edits reach the data source cell by cell, so the row is there already.</summary>
        Public Function UpdateCurrentRow() As Boolean
            Return True
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraVerticalGrid

    Public Class PropertyGridControl
        Inherits PropertyGrid
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
