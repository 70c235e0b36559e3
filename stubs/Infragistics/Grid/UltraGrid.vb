' Stand-in for the Infragistics grid (UltraWinGrid): a DataGridView that shows a DataTable, hides columns by
' key, and offers a filter box, a group-by sort and column sums when the layout asks for them.
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinGrid

    Public Class UltraGrid
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly view As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window}
        Private ReadOnly bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .Visible = False}
        Private ReadOnly filterLabel As New Label With {.Text = "Filter:", .AutoSize = True, .Margin = New Padding(3, 6, 0, 0)}
        Private ReadOnly filterBox As New TextBox With {.Width = 150}
        Private ReadOnly groupLabel As New Label With {.Text = "Group by:", .AutoSize = True, .Margin = New Padding(3, 6, 0, 0)}
        Private ReadOnly groupBox As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 150}
        Private ReadOnly sums As New Label With {.Dock = DockStyle.Bottom, .Height = 20, .Visible = False}
        Private source As Object
        Friend RowView As DataView

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            Rows = New RowsCollection(Me)
            bar.Controls.AddRange(New Control() {filterLabel, filterBox, groupLabel, groupBox})
            Controls.AddRange(New Control() {view, bar, sums})
            AddHandler view.ColumnAdded, Sub(s, e) ShowColumn(e.Column)
            AddHandler filterBox.TextChanged, Sub(s, e) ApplyLayout()
            ' Grouping here only sorts the view by the one column picked in the combo box; the
            ' real grid's group-by box gathers rows under collapsible group-by rows and can group
            ' by several columns.
            AddHandler groupBox.SelectedIndexChanged, Sub(s, e) If RowView IsNot Nothing AndAlso groupBox.SelectedIndex >= 0 Then RowView.Sort = "[" & Escape(groupBox.Text) & "]"
        End Sub

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public ReadOnly Property Rows As RowsCollection

        ' A DataTable is shown through a view of its own, which the filter box and the group-by sort work on.
        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                source = value
                Dim table = TryCast(value, DataTable)
                RowView = If(table Is Nothing, Nothing, New DataView(table))
                DisplayLayout.Bands(0).Columns.Bind(table)
                view.DataSource = If(RowView, value)
                groupBox.SelectedIndex = -1
                ApplyLayout()
            End Set
        End Property

        ' The columns of the bound table that are not hidden, in the table's order.
        Friend Function VisibleColumns() As List(Of DataColumn)
            If RowView Is Nothing Then Return New List(Of DataColumn)
            Return DisplayLayout.Bands(0).Columns.Bound.Where(Function(c) Not c.Hidden).Select(Function(c) RowView.Table.Columns(c.Key)).ToList()
        End Function

        Friend ReadOnly Property RowCount As Integer
            Get
                Return If(RowView Is Nothing, view.Rows.Count, RowView.Count)
            End Get
        End Property

        Private Sub ShowColumn(column As DataGridViewColumn)
            Dim key = If(column.DataPropertyName, column.Name)
            Dim col = DisplayLayout.Bands(0).Columns.Bound.FirstOrDefault(Function(c) String.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase))
            column.Visible = col Is Nothing OrElse Not col.Hidden
            If DisplayLayout.Override.DefaultColWidth > 0 Then column.Width = DisplayLayout.Override.DefaultColWidth
        End Sub

        Private Shared Function Escape(name As String) As String
            Return name.Replace("\", "\\").Replace("]", "\]")
        End Function

        ' Brings the shown columns, the filter and group-by bar and the sums line in line with the layout.
        Friend Sub ApplyLayout()
            Dim filterOn = DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
            Dim groupOn = DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            filterLabel.Visible = filterOn : filterBox.Visible = filterOn
            groupLabel.Visible = groupOn : groupBox.Visible = groupOn
            bar.Visible = filterOn OrElse groupOn
            For Each column As DataGridViewColumn In view.Columns
                ShowColumn(column)
            Next
            Dim visible = VisibleColumns()
            Dim names = visible.Select(Function(c) c.ColumnName).ToArray()
            If Not names.SequenceEqual(groupBox.Items.Cast(Of String)()) Then
                Dim grouped = CStr(groupBox.SelectedItem)
                groupBox.Items.Clear()
                groupBox.Items.AddRange(names)
                If names.Contains(grouped) Then groupBox.SelectedItem = grouped
            End If
            If RowView Is Nothing Then sums.Visible = False : Return

            ' Filter: rows where any shown column contains the typed text.
            Dim typed = If(filterOn, filterBox.Text.Trim(), "")
            ' Filtering here is one free-text box matched against every shown column, and
            ' FilterUIType is ignored; the real grid filters each column separately through a
            ' filter row or header icons.
            Dim filter = ""
            If typed <> "" Then
                Dim pattern = "'%" & System.Text.RegularExpressions.Regex.Replace(typed.Replace("'", "''"), "[\[\]*%]", "[$0]") & "%'"
                filter = String.Join(" OR ", names.Select(Function(n) "CONVERT([" & Escape(n) & "], 'System.String') LIKE " & pattern))
            End If
            If RowView.RowFilter <> filter Then RowView.RowFilter = filter

            ' Sums: every shown column whose values are all numbers.
            Dim sumsOn = DisplayLayout.Override.AllowRowSummaries = AllowRowSummaries.True
            ' Sums are shown at once for every all-numeric shown column; the real grid instead
            ' puts summary buttons on the headers, so the user picks a summary kind per column.
            sums.Visible = sumsOn
            If Not sumsOn Then Return
            Dim parts As New List(Of String)
            For Each column In visible
                Dim values = RowView.Cast(Of DataRowView)().Select(Function(r) r(column.ColumnName)).Where(Function(v) Not IsDBNull(v)).ToList()
                If values.Count > 0 AndAlso values.All(Function(v) Not TypeOf v Is Boolean AndAlso Not TypeOf v Is Date AndAlso IsNumeric(v)) Then
                    parts.Add(column.ColumnName & ": " & values.Sum(Function(v) CDbl(v)).ToString("#,##0.##"))
                End If
            Next
            sums.Text = "Sum  " & String.Join("   ", parts)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RowsCollection
        Private ReadOnly grid As UltraGrid

        Friend Sub New(grid As UltraGrid)
            Me.grid = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                ' This counts only the rows that pass the stub's filter; in the real grid,
                ' Rows.Count still includes filtered-out rows, which stay in the collection marked
                ' as filtered out.
                Return grid.RowCount
            End Get
        End Property
    End Class

    Public Class UltraGridLayout
        Private ReadOnly grid As UltraGrid
        Private style As ViewStyleBand

        Friend Sub New(grid As UltraGrid)
            Me.grid = grid
            Bands = New BandsCollection(grid)
            Override = New UltraGridOverride(grid)
        End Sub

        Public ReadOnly Property Bands As BandsCollection
        Public ReadOnly Property Override As UltraGridOverride
        Public ReadOnly Property GroupByBox As New GroupByBox()
        Public Property Appearance As New Appearance()
        Public Property CaptionAppearance As New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle

        Public Property ViewStyleBand As ViewStyleBand
            Get
                Return style
            End Get
            Set(value As ViewStyleBand)
                style = value
                grid.ApplyLayout()
            End Set
        End Property
    End Class

    Public Class GroupByBox
        Public Property Appearance As New Appearance()
        Public Property BandLabelAppearance As New Appearance()
        Public Property PromptAppearance As New Appearance()
        Public Property BorderStyle As UIElementBorderStyle
    End Class

    Public Class UltraGridOverride
        Private ReadOnly grid As UltraGrid
        Private filtering As DefaultableBoolean, summaries As AllowRowSummaries, colWidth As Integer

        Friend Sub New(grid As UltraGrid)
            Me.grid = grid
        End Sub

        Public Property AllowRowFiltering As DefaultableBoolean
            Get
                Return filtering
            End Get
            Set(value As DefaultableBoolean)
                filtering = value
                grid.ApplyLayout()
            End Set
        End Property

        Public Property AllowRowSummaries As AllowRowSummaries
            Get
                Return summaries
            End Get
            Set(value As AllowRowSummaries)
                summaries = value
                grid.ApplyLayout()
            End Set
        End Property

        Public Property DefaultColWidth As Integer
            Get
                Return colWidth
            End Get
            Set(value As Integer)
                colWidth = value
                grid.ApplyLayout()
            End Set
        End Property

        ''' <summary>
        ''' The appearance, border, padding, header and row-selector settings are only stored here
        ''' and never reach the view; the real grid draws by them.
        ''' </summary>
        Public Property ActiveCellAppearance As New Appearance()
        Public Property ActiveRowAppearance As New Appearance()
        Public Property CardAreaAppearance As New Appearance()
        Public Property CellAppearance As New Appearance()
        Public Property GroupByRowAppearance As New Appearance()
        Public Property HeaderAppearance As New Appearance()
        Public Property RowAppearance As New Appearance()
        Public Property RowSelectorAppearance As New Appearance()
        Public Property SelectedCellAppearance As New Appearance()
        Public Property SelectedRowAppearance As New Appearance()
        Public Property TemplateAddRowAppearance As New Appearance()
        ''' <summary>
        ''' These three are only stored, and the view stays read-only with no add or delete row; the
        ''' real grid lets users add, delete or edit rows as they allow.
        ''' </summary>
        Public Property AllowAddNew As AllowAddNew
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleHeader As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property FilterUIType As FilterUIType
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowSelectors As DefaultableBoolean
    End Class

    Public Class BandsCollection
        Private ReadOnly bands As New List(Of UltraGridBand)

        Friend Sub New(grid As UltraGrid)
            ' Only one band is ever made, so Bands(1) throws; the real grid adds a band for each
            ' level of related child tables in a bound DataSet.
            bands.Add(New UltraGridBand(grid))
        End Sub

        Default Public ReadOnly Property Item(index As Integer) As UltraGridBand
            Get
                Return bands(index)
            End Get
        End Property
    End Class

    Public Class UltraGridBand
        Friend Sub New(grid As UltraGrid)
            Columns = New ColumnsCollection(grid)
        End Sub

        Public ReadOnly Property Columns As ColumnsCollection
    End Class

    ' Columns are keyed by the bound DataTable's column names. A new table brings fresh (shown) columns; while no
    ' table is bound, a key names a column to come, and what is set on it carries over to the next table.
    Public Class ColumnsCollection
        Private ReadOnly grid As UltraGrid
        Private byKey As New Dictionary(Of String, UltraGridColumn)(StringComparer.OrdinalIgnoreCase)
        Friend ReadOnly Bound As New List(Of UltraGridColumn)
        Private isBound As Boolean
        Friend Event Rebound()

        Friend Sub New(grid As UltraGrid)
            Me.grid = grid
        End Sub

        Default Public ReadOnly Property Item(key As String) As UltraGridColumn
            Get
                Dim column As UltraGridColumn = Nothing
                If byKey.TryGetValue(key, column) Then Return column
                If isBound Then Throw New ArgumentException("Key not found: '" & key & "'", NameOf(key))
                column = New UltraGridColumn(grid, key)
                byKey.Add(key, column)
                Return column
            End Get
        End Property

        Friend Sub Bind(table As DataTable)
            Dim pending = If(isBound, Nothing, byKey)
            byKey = New Dictionary(Of String, UltraGridColumn)(StringComparer.OrdinalIgnoreCase)
            Bound.Clear()
            isBound = table IsNot Nothing
            If isBound Then
                For Each dc As DataColumn In table.Columns
                    Dim column As UltraGridColumn = Nothing
                    If pending Is Nothing OrElse Not pending.TryGetValue(dc.ColumnName, column) Then column = New UltraGridColumn(grid, dc.ColumnName)
                    byKey(dc.ColumnName) = column
                    Bound.Add(column)
                Next
            End If
            RaiseEvent Rebound()
        End Sub
    End Class

    Public Class UltraGridColumn
        Private ReadOnly grid As UltraGrid
        Private isHidden As Boolean
        Friend ReadOnly Key As String

        Friend Sub New(grid As UltraGrid, key As String)
            Me.grid = grid
            Me.Key = key
        End Sub

        Public Property Hidden As Boolean
            Get
                Return isHidden
            End Get
            Set(value As Boolean)
                isHidden = value
                grid.ApplyLayout()
            End Set
        End Property
    End Class

    Public Enum AllowAddNew
        No
    End Enum

    Public Enum AllowRowSummaries
        [False]
        [True]
    End Enum

    Public Enum CellClickAction
        EditAndSelectText
        RowSelect
    End Enum

    Public Enum ColumnChooserStyle
        AllColumnsWithCheckBoxes
    End Enum

    Public Enum FilterUIType
        FilterRow
        HeaderIcons
    End Enum

    Public Enum HeaderClickAction
        SortMulti
    End Enum

    Public Enum MultipleBandSupport
        SingleBandOnly
        DisplayColumnsFromAllBands
    End Enum

    Public Enum ScrollBounds
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        Immediate
    End Enum

    Public Enum ViewStyleBand
        Horizontal
        OutlookGroupBy
    End Enum

End Namespace
