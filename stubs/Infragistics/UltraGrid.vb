' Stand-in for the Infragistics WinForms controls: UltraGrid, a plain grid that binds, sorts, filters,
' paints its caption, headers and rows, and answers clicks.
Imports System.Collections.ObjectModel
Imports Infragistics.Win.UltraWinDataSource

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>
    ''' Only rows can be selected in this stub, whereas the real grid's selection also holds cells
    ''' and columns.
    ''' </summary>
    Public Class GridSelection
        Public ReadOnly Property Rows As New Collection(Of UltraGridRow)
    End Class

    Public Class UltraGrid
        Inherits Control
        Implements ISupportInitialize

        Private Const Indent As Integer = 16
        Private m_DataSource As Object
        Private m_Initializing As Boolean
        Private m_Rows As New RowsCollection(Nothing)

        Public Sub New()
            DoubleBuffered = True
            DisplayLayout = New UltraGridLayout(Me)
        End Sub

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs)
        Public Event AfterHeaderCheckStateChanged(ByVal sender As Object, ByVal e As AfterHeaderCheckStateChangedEventArgs)
        Public Event CellChange(ByVal sender As Object, ByVal e As CellEventArgs)
        Public Event BeforeRowExpanded(ByVal sender As Object, ByVal e As CancelableRowEventArgs)

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        Public ReadOnly Property Selected As New GridSelection

        ''' <summary>The top-level rows.</summary>
        Public ReadOnly Property Rows As RowsCollection
            Get
                Return m_Rows
            End Get
        End Property

        ''' <summary>An UltraDataSource, a DataTable, a DataSet or a BindingSource over one; each set binds anew.</summary>
        Public Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(ByVal value As Object)
                m_DataSource = value
                If Not m_Initializing Then Bind()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            If m_DataSource IsNot Nothing Then Bind()
        End Sub

        ''' <summary>Rebuilds the rows from the data, drops the selection and raises InitializeLayout.</summary>
        Private Sub Bind()
            Dim hadSelection As Boolean
            Dim source = m_DataSource
            Dim member = ""
            Dim binding = TryCast(source, BindingSource)
            If binding IsNot Nothing Then
                source = binding.DataSource
                member = binding.DataMember
            End If
            Dim dataSet = TryCast(source, DataSet)
            If dataSet IsNot Nothing Then
                ' A DataSet yields one flat table here, and its relations give no child bands. The
                ' real grid shows related tables as child bands under their parent rows.
                source = If(member <> "", dataSet.Tables(member), dataSet.Tables.Cast(Of DataTable).FirstOrDefault())
            End If
            Dim table = TryCast(source, DataTable)
            Dim data = TryCast(source, UltraDataSource)
            If table IsNot Nothing Then
                Dim band = BandFor(table.TableName, table.Columns.Cast(Of DataColumn).Select(Function(c) Tuple.Create(c.ColumnName, c.DataType)))
                m_Rows = New RowsCollection(band)
                For Each row As DataRow In table.Rows
                    If row.RowState <> DataRowState.Deleted Then m_Rows.Add(New UltraGridRow(band, Nothing, row))
                Next
            ElseIf data IsNot Nothing Then
                m_Rows = DataRows(data.Band, data.Rows, Nothing)
            Else
                m_Rows = New RowsCollection(Nothing)
            End If
            hadSelection = Selected.Rows.Count > 0
            Selected.Rows.Clear()
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
            Invalidate()
            If hadSelection Then RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs)
        End Sub

        Private Function DataRows(ByVal dataBand As UltraDataBand, ByVal items As IEnumerable(Of UltraDataRow), ByVal parent As UltraGridRow) As RowsCollection
            Dim band = BandFor(dataBand.Key, dataBand.Columns.Select(Function(c) Tuple.Create(c.Key, c.DataType)))
            Dim rows As New RowsCollection(band)
            For Each item In items
                Dim row As New UltraGridRow(band, parent, item)
                For Each childBand In dataBand.ChildBands
                    row.ChildBands.Add(New UltraGridChildBand(childBand.Key, DataRows(childBand, item.GetChildRows(childBand.Key), row)))
                Next
                rows.Add(row)
            Next
            Return rows
        End Function

        ''' <summary>The designer's band of that key, else a new one; each data column gets a grid column of its type.</summary>
        Private Function BandFor(ByVal key As String, ByVal columns As IEnumerable(Of Tuple(Of String, Type))) As UltraGridBand
            If Not DisplayLayout.Bands.Contains(key) Then DisplayLayout.Bands.Add(New UltraGridBand(key, -1))
            Dim band = DisplayLayout.Bands(key)
            For Each column In columns
                If Not band.Columns.Contains(column.Item1) Then band.Columns.Add(New UltraGridColumn(column.Item1))
                band.Columns(column.Item1).DataType = column.Item2
            Next
            Return band
        End Function

        ''' <summary>Every row, children after their parent; with shownOnly, without the rows the grid hides.</summary>
        Friend Function AllRows(Optional ByVal shownOnly As Boolean = False) As List(Of UltraGridRow)
            Dim result As New List(Of UltraGridRow)
            AddRows(result, m_Rows, shownOnly AndAlso DisplayLayout.Override.RowFilterAction = RowFilterAction.HideFilteredOutRows)
            Return result
        End Function

        Private Shared Sub AddRows(ByVal result As List(Of UltraGridRow), ByVal rows As RowsCollection, ByVal hideFilteredOut As Boolean)
            For Each row In rows
                If hideFilteredOut AndAlso row.IsFilteredOut Then Continue For
                result.Add(row)
                For Each childBand In row.ChildBands
                    AddRows(result, childBand.Rows, hideFilteredOut)
                Next
            Next
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Private ReadOnly Property LineHeight As Integer
            Get
                Return Font.Height + 6
            End Get
        End Property

        Private ReadOnly Property CaptionHeight As Integer
            Get
                Return Text.Split(ControlChars.Lf).Length * Font.Height + 6
            End Get
        End Property

        ''' <summary>Where the first row is painted: under the caption, the headers and the filter row.</summary>
        Private ReadOnly Property RowsTop As Integer
            Get
                Dim filterRow = DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
                Return CaptionHeight + If(filterRow, 2, 1) * LineHeight
            End Get
        End Property

        Private Shared Function Depth(ByVal row As UltraGridRow) As Integer
            Return If(row.ParentRow Is Nothing, 0, Depth(row.ParentRow) + 1)
        End Function

        ''' <summary>The band's visible bound columns with the bounds of their cells on a line at x and y.</summary>
        Private Iterator Function CellBounds(ByVal band As UltraGridBand, ByVal x As Integer, ByVal y As Integer) As IEnumerable(Of Tuple(Of UltraGridColumn, Rectangle))
            For Each column In band.Columns.Where(Function(c) Not c.Hidden AndAlso c.DataType IsNot Nothing).OrderBy(Function(c) c.Header.VisiblePosition)
                Dim width = column.RowLayoutColumnInfo.PreferredCellSize.Width
                If width <= 0 Then width = 80
                Yield Tuple.Create(column, New Rectangle(x, y, width, LineHeight))
                x += width
            Next
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Using centered As New StringFormat With {.Alignment = StringAlignment.Center}
                g.DrawString(Text, Font, SystemBrushes.ControlText, New RectangleF(0, 3, Width, CaptionHeight), centered)
            End Using
            If m_Rows.Band IsNot Nothing Then
                For Each cell In CellBounds(m_Rows.Band, 0, CaptionHeight)
                    g.FillRectangle(SystemBrushes.Control, cell.Item2)
                    ControlPaint.DrawBorder3D(g, cell.Item2)
                    g.DrawString(cell.Item1.Header.Caption, Font, SystemBrushes.ControlText, cell.Item2.X + 2, cell.Item2.Y + 3)
                Next
            End If
            If RowsTop > CaptionHeight + LineHeight Then
                g.FillRectangle(Brushes.Khaki, 0, CaptionHeight + LineHeight, Width, LineHeight)
            End If
            ' Every shown row gets one line and there is no scroll bar, so rows below the
            ' control's bottom edge can't be seen or clicked here. The real grid scrolls to them.
            Dim y = RowsTop
            For Each row In AllRows(True)
                Dim x = Depth(row) * Indent
                Dim isSelected = Selected.Rows.Contains(row)
                If isSelected Then g.FillRectangle(SystemBrushes.Highlight, x, y, Width - x, LineHeight)
                Dim brush = If(isSelected, SystemBrushes.HighlightText, If(row.IsFilteredOut, Brushes.Gray, SystemBrushes.WindowText))
                For Each cell In CellBounds(row.Band, x, y)
                    Dim value = row.Cells(cell.Item1.Key).Value
                    Dim bounds = cell.Item2
                    If cell.Item1.DataType Is GetType(Boolean) Then
                        ControlPaint.DrawCheckBox(g, bounds.X + 2, bounds.Y + 3, bounds.Height - 6, bounds.Height - 6, If(True.Equals(value), ButtonState.Checked, ButtonState.Normal))
                    Else
                        g.DrawString(Convert.ToString(value), Font, brush, New RectangleF(bounds.X + 2, bounds.Y + 3, bounds.Width - 4, bounds.Height - 3))
                    End If
                Next
                y += LineHeight
            Next
        End Sub

        ''' <summary>A click on a Boolean cell whose column edits on click toggles it; elsewhere on a row it selects the row.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim row As UltraGridRow
            Dim column As UltraGridColumn = Nothing
            Dim shown = AllRows(True)
            ' Clicks above the first row are ignored in this stub, so a header click never sorts,
            ' unlike the real grid, whose headers sort when clicked.
            If e.Y < RowsTop OrElse (e.Y - RowsTop) \ LineHeight >= shown.Count Then Return
            row = shown((e.Y - RowsTop) \ LineHeight)
            For Each cell In CellBounds(row.Band, Depth(row) * Indent, 0)
                If e.X >= cell.Item2.Left AndAlso e.X < cell.Item2.Right Then column = cell.Item1
            Next
            If column IsNot Nothing AndAlso column.DataType Is GetType(Boolean) AndAlso column.CellClickAction = CellClickAction.Edit Then
                Dim cell = row.Cells(column.Key)
                cell.Value = Not True.Equals(cell.Value)
                Invalidate()
                RaiseEvent CellChange(Me, New CellEventArgs(cell))
            Else
                If DisplayLayout.Override.SelectTypeRow = SelectType.Single OrElse ModifierKeys <> Keys.Control Then Selected.Rows.Clear()
                If Not Selected.Rows.Contains(row) Then Selected.Rows.Add(row)
                Invalidate()
                RaiseEvent AfterSelectChange(Me, New AfterSelectChangeEventArgs)
            End If
        End Sub
    End Class

End Namespace
