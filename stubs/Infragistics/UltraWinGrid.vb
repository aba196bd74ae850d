' Stand-in for the Infragistics WinForms controls: the layout, bands, columns, rows and cells of
' UltraGrid. Sorting, filtering and header check boxes work; the other settings only hold their values.
Imports System.Collections.ObjectModel

Namespace Infragistics.Win.UltraWinGrid

    Public Enum AllowAddNew
        [Default]
        No
    End Enum

    Public Enum AllowColMoving
        [Default]
        WithinGroup
    End Enum

    Public Enum AllowColSwapping
        [Default]
        WithinGroup
    End Enum

    Public Enum CellClickAction
        [Default]
        Edit
        RowSelect
    End Enum

    Public Enum ColumnAutoSizeMode
        [Default]
        AllRowsInBand
    End Enum

    Public Enum ExcludeFromColumnChooser
        [Default]
        [True]
    End Enum

    ''' <summary>
    ''' Only Contains exists in this stub, while the real enumeration also has Equals, NotEquals,
    ''' StartsWith and other operators.
    ''' </summary>
    Public Enum FilterComparisionOperator
        Contains
    End Enum

    Public Enum FilterUIType
        [Default]
        FilterRow
    End Enum

    Public Enum HeaderCheckBoxSynchronization
        [Default]
        Band
        RowsCollection
    End Enum

    Public Enum HeaderCheckBoxVisibility
        [Default]
        Always
    End Enum

    Public Enum HeaderClickAction
        [Default]
        SortMulti
    End Enum

    Public Enum LoadStyle
        [Default]
        LoadOnDemand
    End Enum

    Public Enum RowConnectorStyle
        [Default]
        Solid
    End Enum

    Public Enum RowFilterAction
        [Default]
        AppearancesOnly
        HideFilteredOutRows
    End Enum

    Public Enum RowFilterMode
        [Default]
        AllRowsInBand
    End Enum

    Public Enum RowLayoutStyle
        None
        ColumnLayout
        GroupLayout
    End Enum

    Public Enum ScrollBounds
        [Default]
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        [Default]
        Immediate
    End Enum

    Public Enum SelectType
        [Default]
        None
        [Single]
    End Enum

    Public Enum ShowExpansionIndicator
        [Default]
        CheckOnExpand
    End Enum

    Public Enum SortIndicator
        None
        Ascending
        Descending
    End Enum

    Public Enum TabNavigation
        [Default]
        NextControl
    End Enum

    Public Enum ViewStyleBand
        [Default]
        OutlookGroupBy
    End Enum

    Public Class GroupByBox
        Public Property Hidden As Boolean
    End Class

    Public Class UltraGridOverride
        Private m_AllowRowFiltering As DefaultableBoolean

        Friend Event Changed()

        Public Property AllowAddNew As AllowAddNew
        Public Property AllowColMoving As AllowColMoving
        Public Property AllowColSwapping As AllowColSwapping
        Public Property AllowDelete As DefaultableBoolean
        Public Property AllowUpdate As DefaultableBoolean
        Public Property CardAreaAppearance As Appearance
        Public Property CellClickAction As CellClickAction
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property ExpansionIndicator As ShowExpansionIndicator
        Public Property FilterRowAppearance As Appearance
        Public Property FilterUIType As FilterUIType
        Public Property HeaderAppearance As Appearance
        Public Property HeaderCheckBoxSynchronization As HeaderCheckBoxSynchronization
        Public Property HeaderCheckBoxVisibility As HeaderCheckBoxVisibility
        Public Property HeaderClickAction As HeaderClickAction
        Public Property RowAlternateAppearance As Appearance
        Public Property RowAppearance As Appearance
        Public Property RowFilterAction As RowFilterAction
        Public Property RowFilterMode As RowFilterMode
        Public Property RowSelectorAppearance As Appearance
        Public Property RowSelectors As DefaultableBoolean
        Public Property RowSelectorWidth As Integer
        Public Property RowSpacingBefore As Integer
        Public Property SelectedRowAppearance As Appearance
        Public Property SelectTypeCell As SelectType
        Public Property SelectTypeCol As SelectType
        Public Property SelectTypeRow As SelectType

        ''' <summary>While True the grid paints a filter row under the headers.</summary>
        Public Property AllowRowFiltering As DefaultableBoolean
            Get
                Return m_AllowRowFiltering
            End Get
            Set(ByVal value As DefaultableBoolean)
                m_AllowRowFiltering = value
                RaiseEvent Changed()
            End Set
        End Property
    End Class

    Public Class UltraGridLayout
        Private WithEvents m_Override As New UltraGridOverride

        Friend Sub New(ByVal grid As UltraGrid)
            Me.Grid = grid
            Bands = New KeyedItems(Of UltraGridBand)(Function(b) b.Key, Sub(b) b.Layout = Me)
        End Sub

        Friend ReadOnly Property Grid As UltraGrid
        Public ReadOnly Property Bands As KeyedItems(Of UltraGridBand)
        Public ReadOnly Property GroupByBox As New GroupByBox
        Public Property Appearance As Appearance
        Public Property InterBandSpacing As Integer
        Public Property LoadStyle As LoadStyle
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public Property RowConnectorColor As Color
        Public Property RowConnectorStyle As RowConnectorStyle
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property TabNavigation As TabNavigation
        Public Property ViewStyleBand As ViewStyleBand

        ''' <summary>The designer adds its bands here; they are the same as Bands.</summary>
        Public ReadOnly Property BandsSerializer As KeyedItems(Of UltraGridBand)
            Get
                Return Bands
            End Get
        End Property

        Public ReadOnly Property Override As UltraGridOverride
            Get
                Return m_Override
            End Get
        End Property

        Private Sub m_Override_Changed() Handles m_Override.Changed
            Grid.Invalidate()
        End Sub
    End Class

    Public Class UltraGridBand
        Public Sub New(ByVal key As String, ByVal parentIndex As Integer)
            Me.Key = key
            Columns = New KeyedItems(Of UltraGridColumn)(Function(c) c.Key, AddressOf ColumnAdded)
            SortedColumns = New SortedColumnsCollection(Me)
        End Sub

        Public ReadOnly Property Key As String
        Friend Property Layout As UltraGridLayout
        Public ReadOnly Property Columns As KeyedItems(Of UltraGridColumn)
        Public ReadOnly Property SortedColumns As SortedColumnsCollection
        Public ReadOnly Property ColumnFilters As New ColumnFiltersCollection
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property Expandable As Boolean = True
        Public Property GroupHeadersVisible As Boolean = True
        Public Property RowLayoutStyle As RowLayoutStyle

        Private Sub ColumnAdded(ByVal column As UltraGridColumn)
            column.Band = Me
            If column.SortIndicator <> SortIndicator.None AndAlso Not SortedColumns.Contains(column) Then
                SortedColumns.Add(column)
            End If
        End Sub
    End Class

    Public Class SortedColumnsCollection
        Inherits Collection(Of UltraGridColumn)

        Private ReadOnly m_Band As UltraGridBand

        Friend Sub New(ByVal band As UltraGridBand)
            m_Band = band
        End Sub

        ''' <summary>
        ''' groupBy is ignored here, so no group-by rows are made. In the real grid, True groups the
        ''' rows by that column.
        ''' </summary>
        Public Overloads Sub Add(ByVal key As String, ByVal descending As Boolean, ByVal groupBy As Boolean)
            m_Band.Columns(key).SortIndicator = If(descending, SortIndicator.Descending, SortIndicator.Ascending)
        End Sub

        Protected Overrides Sub ClearItems()
            Dim columns = Items.ToList()
            MyBase.ClearItems()
            For Each column In columns
                column.SortIndicator = SortIndicator.None
            Next
        End Sub
    End Class

    Public Class ColumnFiltersCollection
        Inherits KeyedItems(Of ColumnFilter)

        Friend Sub New()
            MyBase.New(Function(f) f.Key)
        End Sub

        ''' <summary>The filter of that column, made on first use.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal key As String) As ColumnFilter
            Get
                If Not Contains(key) Then Add(New ColumnFilter(key))
                Return MyBase.Item(key)
            End Get
        End Property
    End Class

    Public Class ColumnFilter
        Friend Sub New(ByVal key As String)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property FilterConditions As New FilterConditionsCollection
    End Class

    Public Class FilterConditionsCollection
        Inherits Collection(Of FilterCondition)

        Public Overloads Sub Add(ByVal comparisionOperator As FilterComparisionOperator, ByVal compareValue As Object)
            Add(New FilterCondition(comparisionOperator, compareValue))
        End Sub
    End Class

    Public Class FilterCondition
        Public Sub New(ByVal comparisionOperator As FilterComparisionOperator, ByVal compareValue As Object)
            Me.ComparisionOperator = comparisionOperator
            Me.CompareValue = compareValue
        End Sub

        Public ReadOnly Property ComparisionOperator As FilterComparisionOperator
        Public ReadOnly Property CompareValue As Object

        Friend Function Meets(ByVal value As Object) As Boolean
            Return Convert.ToString(value).IndexOf(Convert.ToString(CompareValue), StringComparison.OrdinalIgnoreCase) >= 0
        End Function
    End Class

    Public Class RowLayoutColumnInfo
        Public Property OriginX As Integer
        Public Property OriginY As Integer
        Public Property PreferredCellSize As Size
        Public Property PreferredLabelSize As Size
        Public Property SpanX As Integer
        Public Property SpanY As Integer
    End Class

    Public Class ColumnHeader
        Private m_Caption As String

        Friend Sub New(ByVal column As UltraGridColumn)
            Me.Column = column
        End Sub

        Public ReadOnly Property Column As UltraGridColumn
        Public Property Appearance As Appearance
        Public Property CheckBoxVisibility As HeaderCheckBoxVisibility
        Public Property CheckBoxSynchronization As HeaderCheckBoxSynchronization
        Public Property TextOrientation As TextOrientationInfo
        Public Property VisiblePosition As Integer

        Public Property Caption As String
            Get
                Return If(m_Caption, Column.Key)
            End Get
            Set(ByVal value As String)
                m_Caption = value
            End Set
        End Property

        ''' <summary>The header's own setting, else its band's Override, else the layout's.</summary>
        Public ReadOnly Property CheckBoxSynchronizationResolved As HeaderCheckBoxSynchronization
            Get
                If CheckBoxSynchronization <> HeaderCheckBoxSynchronization.Default Then Return CheckBoxSynchronization
                Dim band = Column.Band
                If band.Override.HeaderCheckBoxSynchronization <> HeaderCheckBoxSynchronization.Default Then
                    Return band.Override.HeaderCheckBoxSynchronization
                End If
                Return band.Layout.Override.HeaderCheckBoxSynchronization
            End Get
        End Property
    End Class

    Public Class UltraGridColumn
        Private m_SortIndicator As SortIndicator

        Public Sub New(ByVal key As String)
            Me.Key = key
            Header = New ColumnHeader(Me)
        End Sub

        Public Sub New(ByVal key As String, ByVal index As Integer, ByVal valueList As Object, ByVal sortIndex As Integer, ByVal sortIndicator As SortIndicator, ByVal groupBy As Boolean)
            Me.New(key)
            m_SortIndicator = sortIndicator
        End Sub

        Public ReadOnly Property Key As String
        Friend Property Band As UltraGridBand
        Public ReadOnly Property Header As ColumnHeader
        Public ReadOnly Property RowLayoutColumnInfo As New RowLayoutColumnInfo
        ''' <summary>The type of the bound data; Nothing while the column is bound to none.</summary>
        Friend Property DataType As Type
        Public Property AutoCompleteMode As AutoCompleteMode
        Public Property CellClickAction As CellClickAction
        Public Property DefaultCellValue As Object
        Public Property ExcludeFromColumnChooser As ExcludeFromColumnChooser
        Public Property Hidden As Boolean

        ''' <summary>Ascending or Descending makes the column one of its band's sorted columns.</summary>
        Public Property SortIndicator As SortIndicator
            Get
                Return m_SortIndicator
            End Get
            Set(ByVal value As SortIndicator)
                m_SortIndicator = value
                If Band Is Nothing Then Return
                If value = SortIndicator.None Then
                    Band.SortedColumns.Remove(Me)
                ElseIf Not Band.SortedColumns.Contains(Me) Then
                    Band.SortedColumns.Add(Me)
                End If
            End Set
        End Property

        ''' <summary>Ticks or clears this column's cell in each of the rows; with Nothing, in every row of the band.</summary>
        Public Sub SetHeaderCheckedState(ByVal rows As RowsCollection, ByVal check As Boolean)
            Dim grid = Band.Layout.Grid
            For Each row In If(rows, grid.AllRows().Where(Function(r) r.Band Is Band))
                row.Cells(Key).Value = check
            Next
            grid.Invalidate()
        End Sub
    End Class

    Public Class RowsCollection
        Implements IEnumerable(Of UltraGridRow)

        Private ReadOnly m_Rows As New List(Of UltraGridRow)

        Friend Sub New(ByVal band As UltraGridBand)
            Me.Band = band
        End Sub

        Public ReadOnly Property Band As UltraGridBand

        ''' <summary>All the rows, filtered-out ones too.</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return m_Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraGridRow
            Get
                Return Sorted()(index)
            End Get
        End Property

        Friend Sub Add(ByVal row As UltraGridRow)
            m_Rows.Add(row)
        End Sub

        ''' <summary>The rows in the order of the band's sorted columns; a stable sort.</summary>
        Private Function Sorted() As List(Of UltraGridRow)
            If Band Is Nothing OrElse Band.SortedColumns.Count = 0 Then Return m_Rows
            Return m_Rows.OrderBy(Function(r) r, Comparer(Of UltraGridRow).Create(AddressOf Compare)).ToList()
        End Function

        Private Function Compare(ByVal x As UltraGridRow, ByVal y As UltraGridRow) As Integer
            For Each column In Band.SortedColumns
                Dim result = Comparer.Default.Compare(Plain(x.Cells(column.Key).Value), Plain(y.Cells(column.Key).Value))
                If result <> 0 Then Return If(column.SortIndicator = SortIndicator.Descending, -result, result)
            Next
            Return 0
        End Function

        Private Shared Function Plain(ByVal value As Object) As Object
            Return If(TypeOf value Is DBNull, Nothing, value)
        End Function

        Public Function GetEnumerator() As IEnumerator(Of UltraGridRow) Implements IEnumerable(Of UltraGridRow).GetEnumerator
            Return Sorted().GetEnumerator()
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraGridChildBand
        Friend Sub New(ByVal key As String, ByVal rows As RowsCollection)
            Me.Key = key
            Me.Rows = rows
        End Sub

        Public ReadOnly Property Key As String
        Public ReadOnly Property Rows As RowsCollection
    End Class

    Public Class UltraGridRow
        Private ReadOnly m_Cells As New Dictionary(Of String, UltraGridCell)

        Friend Sub New(ByVal band As UltraGridBand, ByVal parentRow As UltraGridRow, ByVal listObject As Object)
            Me.Band = band
            Me.ParentRow = parentRow
            Me.ListObject = listObject
        End Sub

        Public ReadOnly Property Band As UltraGridBand
        Public ReadOnly Property ParentRow As UltraGridRow
        ''' <summary>The data behind the row: an UltraDataRow or a DataRow.</summary>
        Public ReadOnly Property ListObject As Object
        Public ReadOnly Property ChildBands As New KeyedItems(Of UltraGridChildBand)(Function(b) b.Key)

        Public ReadOnly Property Cells(ByVal key As String) As UltraGridCell
            Get
                Dim column = Band.Columns(key)
                If Not m_Cells.ContainsKey(column.Key) Then m_Cells(column.Key) = New UltraGridCell(Me, column)
                Return m_Cells(column.Key)
            End Get
        End Property

        ''' <summary>True while a cell fails one of its band's column filters, judged on the current values.</summary>
        Public ReadOnly Property IsFilteredOut As Boolean
            Get
                ' Conditions are always combined with And in this stub. The real ColumnFilter has
                ' a LogicalOperator that can combine them with Or.
                Return Band.ColumnFilters.Any(Function(f) f.FilterConditions.Any(Function(c) Not c.Meets(Cells(f.Key).Value)))
            End Get
        End Property
    End Class

    Public Class UltraGridCell
        Private m_Value As Object

        Friend Sub New(ByVal row As UltraGridRow, ByVal column As UltraGridColumn)
            Me.Row = row
            Me.Column = column
        End Sub

        Public ReadOnly Property Row As UltraGridRow
        Public ReadOnly Property Column As UltraGridColumn

        ''' <summary>Reads and writes the row's data; a column the data lacks keeps its value here.</summary>
        Public Property Value As Object
            Get
                Dim data = TryCast(Row.ListObject, UltraWinDataSource.UltraDataRow)
                If data IsNot Nothing AndAlso data.Band.Columns.Contains(Column.Key) Then Return data(Column.Key)
                Dim dataRow = TryCast(Row.ListObject, DataRow)
                If dataRow IsNot Nothing AndAlso dataRow.Table.Columns.Contains(Column.Key) Then Return dataRow(Column.Key)
                Return m_Value
            End Get
            Set(ByVal value As Object)
                Dim data = TryCast(Row.ListObject, UltraWinDataSource.UltraDataRow)
                Dim dataRow = TryCast(Row.ListObject, DataRow)
                If data IsNot Nothing AndAlso data.Band.Columns.Contains(Column.Key) Then
                    data(Column.Key) = value
                ElseIf dataRow IsNot Nothing AndAlso dataRow.Table.Columns.Contains(Column.Key) Then
                    dataRow(Column.Key) = value
                Else
                    m_Value = value
                End If
            End Set
        End Property
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs

        Friend Sub New(ByVal layout As UltraGridLayout)
            Me.Layout = layout
        End Sub

        Public ReadOnly Property Layout As UltraGridLayout
    End Class

    Public Class AfterSelectChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class AfterHeaderCheckStateChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class CellEventArgs
        Inherits EventArgs

        Friend Sub New(ByVal cell As UltraGridCell)
            Me.Cell = cell
        End Sub

        Public ReadOnly Property Cell As UltraGridCell
    End Class

    Public Class CancelableRowEventArgs
        Inherits CancelEventArgs
    End Class

End Namespace
