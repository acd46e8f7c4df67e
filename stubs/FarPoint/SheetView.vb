' Stand-in for the commercial spreadsheet grid: a sheet with its cells, rows, columns, headers and footer.
Namespace FarPoint.Win.Spread
    ''' <summary>
    ''' Only Data is defined in this stub, unlike Spread's NonEmptyItemFlag, which also has members
    ''' such as Style and Tag for other kinds of content.
    ''' </summary>
    Public Enum NonEmptyItemFlag
        Data
    End Enum

    Public Class PrintInfo
        Public Property ShowBorder As Boolean = True
        Public Property Centering As Centering
    End Class

    ''' <summary>One cell: the Value as set, the Text its cell type shows, a Tag and its own style.</summary>
    Public Class Cell
        Inherits StyleInfo
        Private _value As Object
        Friend ReadOnly Area As SheetArea, Row As Row, Col As Integer
        Public Property Tag As Object
        Public Property ColumnSpan As Integer = 1
        Public Property RowSpan As Integer = 1
        Public Property Border As FarPoint.Win.ComplexBorder

        Friend Sub New(area As SheetArea, row As Row, col As Integer)
            Me.Area = area : Me.Row = row : Me.Col = col
        End Sub

        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                _value = v
                Area.Sheet?.Changed()
            End Set
        End Property

        Public Property Text As String
            Get
                Return Area.Merged(Row, Col).CellType.Format(_value)
            End Get
            Set(v As String)
                Value = Area.Merged(Row, Col).CellType.Parse(v)
            End Set
        End Property
    End Class

    Public Class Band
        Inherits StyleInfo
        Friend Sheet As SheetView, List As IList, Def As Band
        Friend _size As Single = -1
        Private _visible As Boolean = True

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v
                Sheet?.Changed()
            End Set
        End Property

        Friend ReadOnly Property Size As Single
            Get
                Return If(_size >= 0 OrElse Def Is Nothing, _size, Def.Size)
            End Get
        End Property
    End Class

    Public Class Row
        Inherits Band
        ''' <summary>This row's cells by column index.</summary>
        Friend ReadOnly Cells As New Dictionary(Of Integer, Cell)

        Public Property Height As Single
            Get
                Return Size
            End Get
            Set(v As Single)
                _size = v
            End Set
        End Property
    End Class

    Public Class Column
        Inherits Band
        Public Property Label As String
        Public Property Tag As Object
        Public Property Resizable As Boolean = True

        Public Property Width As Single
            Get
                Return Size
            End Get
            Set(v As Single)
                _size = v
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                Return List.IndexOf(Me)
            End Get
        End Property
    End Class

    Public Class Bands(Of T As {Band, New})
        Friend ReadOnly Items As New List(Of T)
        Private ReadOnly _sheet As SheetView
        Public ReadOnly Property [Default] As T

        Friend Sub New(sheet As SheetView, size As Single, n As Integer)
            _sheet = sheet
            [Default] = New T With {._size = size}
            Resize(n)
        End Sub

        Public Function [Get](i As Integer) As T
            Return Items(i)
        End Function

        Default Public ReadOnly Property Item(i As Integer) As T
            Get
                Return Items(i)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Friend Sub Insert(at As Integer, n As Integer)
            Items.InsertRange(at, Enumerable.Range(0, n).Select(Function(i) New T With {.Sheet = _sheet, .List = Items, .Def = [Default]}).ToList())
            _sheet?.Changed()
        End Sub

        Friend Sub Remove(at As Integer, n As Integer)
            Items.RemoveRange(at, n)
            _sheet?.Changed()
        End Sub

        Friend Sub Resize(n As Integer)
            If n < Items.Count Then Remove(n, Items.Count - n) Else Insert(Items.Count, n - Items.Count)
        End Sub
    End Class

    Public Class Columns
        Inherits Bands(Of Column)

        Friend Sub New(sheet As SheetView, size As Single, n As Integer)
            MyBase.New(sheet, size, n)
        End Sub

        ''' <summary>The first column whose Tag is this text, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(tag As String) As Column
            Get
                Return Items.FirstOrDefault(Function(c) Equals(c.Tag, tag))
            End Get
        End Property

        ''' <summary>The columns first to last.</summary>
        Default Public Overloads ReadOnly Property Item(first As Integer, last As Integer) As ColumnRange
            Get
                Return New ColumnRange(Items.GetRange(first, last - first + 1))
            End Get
        End Property
    End Class

    Public Class ColumnRange
        Private ReadOnly _cols As List(Of Column)

        Friend Sub New(cols As List(Of Column))
            _cols = cols
        End Sub

        Public Property Visible As Boolean
            Get
                Return _cols.All(Function(c) c.Visible)
            End Get
            Set(v As Boolean)
                _cols.ForEach(Sub(c) c.Visible = v)
            End Set
        End Property
    End Class

    Public Class Cells
        Private ReadOnly _a As SheetArea

        Friend Sub New(area As SheetArea)
            _a = area
        End Sub

        Default Public ReadOnly Property Item(r As Integer, c As Integer) As Cell
            Get
                Return [Get](r, c)
            End Get
        End Property

        ''' <summary>The cell at r, c; outside the sheet a loose cell that keeps nothing.</summary>
        Public Function [Get](r As Integer, c As Integer) As Cell
            If r < 0 OrElse r >= _a.Rows.Count OrElse c < 0 OrElse c >= _a.Columns.Count Then Return New Cell(_a, Nothing, c)
            Dim row = _a.Rows.Items(r), cell As Cell = Nothing
            If Not row.Cells.TryGetValue(c, cell) Then
                cell = New Cell(_a, row, c)
                row.Cells(c) = cell
            End If
            Return cell
        End Function
    End Class

    ''' <summary>The data area, a header or the footer: rows, columns, cells and a default style.</summary>
    Public Class SheetArea
        Friend ReadOnly Sheet As SheetView, IsData As Boolean
        Private Shared ReadOnly General As New CellType.GeneralCellType
        Public ReadOnly Property Rows As Bands(Of Row)
        Public ReadOnly Property Columns As Columns
        Public ReadOnly Property Cells As Cells
        Public ReadOnly Property DefaultStyle As New NamedStyle
        Public Property Visible As Boolean = True

        Friend Sub New(sheet As SheetView, rowSize As Single, rowCount As Integer, cols As Columns, colSize As Single, colCount As Integer, Optional isData As Boolean = False)
            Me.Sheet = sheet : Me.IsData = isData
            Rows = New Bands(Of Row)(sheet, rowSize, rowCount)
            Columns = If(cols, New Columns(sheet, colSize, colCount))
            Cells = New Cells(Me)
        End Sub

        Public Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
            Set(v As Integer)
                Rows.Resize(v)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return Columns.Count
            End Get
            Set(v As Integer)
                Columns.Resize(v)
            End Set
        End Property

        ''' <summary>The style a cell shows: its own settings, else its row's, its column's, the area's.</summary>
        Friend Function Merged(row As Row, col As Integer) As StyleInfo
            Dim cell As Cell = Nothing
            If row IsNot Nothing Then row.Cells.TryGetValue(col, cell)
            Dim column = If(IsData AndAlso col >= 0 AndAlso col < Columns.Count, Columns.Items(col), Nothing)
            Dim ch = New StyleInfo() {cell, row, column, DefaultStyle}.Where(Function(s) s IsNot Nothing).ToList()
            Return New StyleInfo With {
                .BackColor = ch.Select(Function(s) s.BackColor).FirstOrDefault(Function(x) Not x.IsEmpty),
                .ForeColor = ch.Select(Function(s) s.ForeColor).FirstOrDefault(Function(x) Not x.IsEmpty),
                .Font = ch.Select(Function(s) s.Font).FirstOrDefault(Function(x) x IsNot Nothing),
                .HorizontalAlignment = ch.Select(Function(s) s.HorizontalAlignment).FirstOrDefault(Function(x) x <> CellHorizontalAlignment.General),
                .VerticalAlignment = ch.Select(Function(s) s.VerticalAlignment).FirstOrDefault(Function(x) x <> CellVerticalAlignment.General),
                .CellType = If(ch.Select(Function(s) s.CellType).FirstOrDefault(Function(x) x IsNot Nothing), General),
                ._locked = ch.Select(Function(s) s._locked).FirstOrDefault(Function(x) x.HasValue)}
        End Function
    End Class

    ''' <summary>One sheet of the grid.</summary>
    Public Class SheetView
        Implements ISupportInitialize
        Friend _spread As FpSpread
        Private _ar, _ac, _sr, _sc As Integer
        Public Property SheetName As String
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property ActiveSkin As DefaultSkins
        Public Property Protect As Boolean = True
        Public Property GrayAreaBackColor As Color
        Public Property VerticalGridLine As GridLine
        Public ReadOnly Property PrintInfo As New PrintInfo
        Public ReadOnly Property SheetCornerStyle As New NamedStyle
        Public ReadOnly Property ColumnFooterSheetCornerStyle As New NamedStyle
        Public ReadOnly Property FilterBarHeaderStyle As New NamedStyle
        Friend ReadOnly Property Data As SheetArea
        Public ReadOnly Property ColumnHeader As SheetArea
        Public ReadOnly Property RowHeader As SheetArea
        Public ReadOnly Property ColumnFooter As SheetArea
        Public ReadOnly Property FilterBar As SheetArea

        Public Sub New()
            Reset()
        End Sub

        ''' <summary>Back to an empty sheet with one header row and one row-header column.</summary>
        Public Sub Reset()
            _Data = New SheetArea(Me, 20, 0, Nothing, 60, 0, True)
            _ColumnHeader = New SheetArea(Me, 20, 1, Data.Columns, 0, 0)
            _RowHeader = New SheetArea(Me, 20, 0, Nothing, 35, 1)
            _ColumnFooter = New SheetArea(Me, 20, 1, Data.Columns, 0, 0) With {.Visible = False}
            _FilterBar = New SheetArea(Me, 20, 0, Nothing, 0, 0)
            _ar = 0 : _ac = 0 : _sr = 0 : _sc = 0
            Changed()
        End Sub

        Public ReadOnly Property FpSpread As FpSpread
            Get
                Return _spread
            End Get
        End Property

        Public ReadOnly Property Cells As Cells
            Get
                Return Data.Cells
            End Get
        End Property

        Public ReadOnly Property Rows As Bands(Of Row)
            Get
                Return Data.Rows
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return Data.Columns
            End Get
        End Property

        Public ReadOnly Property DefaultStyle As NamedStyle
            Get
                Return Data.DefaultStyle
            End Get
        End Property

        ''' <summary>Setting fewer rows drops the rows past the count with their values and tags.</summary>
        Public Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
            Set(v As Integer)
                Rows.Resize(v)
                If _ar >= v Then SetActiveCell(Math.Max(0, v - 1), _ac)
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return Columns.Count
            End Get
            Set(v As Integer)
                Columns.Resize(v)
            End Set
        End Property

        Public ReadOnly Property ActiveRowIndex As Integer
            Get
                Return _ar
            End Get
        End Property

        Public ReadOnly Property ActiveColumnIndex As Integer
            Get
                Return _ac
            End Get
        End Property

        Public Sub AddRows(row As Integer, count As Integer)
            Rows.Insert(row, count)
        End Sub

        Public Sub RemoveRows(row As Integer, count As Integer)
            Rows.Remove(row, count)
            If _ar >= RowCount Then SetActiveCell(Math.Max(0, RowCount - 1), _ac)
        End Sub

        ''' <summary>Sorts whole rows (values, tags and styles) by the values of one column;
        ''' numbers by size, others as text, empty first; equal keys keep their order.</summary>
        Public Sub SortRows(column As Integer, ascending As Boolean, wholeRows As Boolean)
            Dim key = Function(r As Row) If(r.Cells.ContainsKey(column), r.Cells(column).Value, Nothing)
            Dim cmp = Comparer(Of Object).Create(AddressOf CompareValues)
            Dim sorted = If(ascending, Rows.Items.OrderBy(key, cmp), Rows.Items.OrderByDescending(key, cmp)).ToList()
            Rows.Items.Clear()
            Rows.Items.AddRange(sorted)
            Changed()
        End Sub

        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            If a Is Nothing OrElse b Is Nothing Then Return If(a Is Nothing, 0, 1) - If(b Is Nothing, 0, 1)
            If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String AndAlso Not TypeOf b Is String Then Return CDbl(a).CompareTo(CDbl(b))
            Return String.CompareOrdinal(Convert.ToString(a), Convert.ToString(b))
        End Function

        ''' <summary>The last row holding a non-empty value, or -1.</summary>
        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            ' The flag is ignored in this stub, and only a cell value whose text is not empty
            ' makes a row count. In Spread, the flag chooses what counts as content (data, styles,
            ' tags and so on).
            For r = RowCount - 1 To 0 Step -1
                If Rows.Items(r).Cells.Values.Any(Function(c) Convert.ToString(c.Value) <> "") Then Return r
            Next
            Return -1
        End Function

        Public Sub SetActiveCell(row As Integer, column As Integer)
            _sr = row : _sc = column
            Extend(row, column)
        End Sub

        ''' <summary>Moves the active cell, keeping the selection's anchor.</summary>
        Friend Sub Extend(row As Integer, column As Integer)
            _ar = row : _ac = column
            _spread?.ShowCell(row, column)
            Changed()
        End Sub

        ''' <summary>True when the cell lies between the selection's anchor and the active cell.</summary>
        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            Return row >= Math.Min(_sr, _ar) AndAlso row <= Math.Max(_sr, _ar) AndAlso column >= Math.Min(_sc, _ac) AndAlso column <= Math.Max(_sc, _ac)
        End Function

        Friend Function CanEdit(row As Integer, column As Integer) As Boolean
            If row < 0 OrElse row >= RowCount OrElse column < 0 OrElse column >= ColumnCount Then Return False
            Dim st = Data.Merged(Rows.Items(row), column)
            Return Not (Protect AndAlso st.Locked) AndAlso Not st.CellType.ReadOnly
        End Function

        ''' <summary>The next visible row from row in direction d, or row itself when there is none.</summary>
        Friend Function NextVisibleRow(row As Integer, d As Integer) As Integer
            Dim r = row + d
            While r >= 0 AndAlso r < RowCount
                If Rows.Items(r).Visible Then Return r
                r += d
            End While
            Return row
        End Function

        ''' <summary>A column header's text: its cell's value, else the column's Label on the last header
        ''' row; empty under another header cell's span.</summary>
        Friend Function HeaderText(row As Integer, column As Integer) As String
            For r = 0 To row
                For Each a In ColumnHeader.Rows.Items(r).Cells.Values
                    If (r < row OrElse a.Col < column) AndAlso r + a.RowSpan > row AndAlso a.Col <= column AndAlso a.Col + a.ColumnSpan > column Then Return ""
                Next
            Next
            Dim c As Cell = Nothing
            ColumnHeader.Rows.Items(row).Cells.TryGetValue(column, c)
            If c?.Value IsNot Nothing Then Return Convert.ToString(c.Value)
            Return If(row = ColumnHeader.RowCount - 1, Columns.Items(column).Label, "")
        End Function

        Friend Sub Changed()
            _spread?.Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
