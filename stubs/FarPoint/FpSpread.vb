' Stand-in for the commercial spreadsheet grid: the control that paints its active sheet and lets a user select, click, tick, press and type.
Namespace FarPoint.Win.Spread
    Public Class CellClickEventArgs
        Inherits EventArgs

        Public Sub New(row As Integer, column As Integer, button As MouseButtons, columnHeader As Boolean)
            Me.Row = row : Me.Column = column : Me.Button = button : Me.ColumnHeader = columnHeader
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
    End Class

    Public Class EditorNotifyEventArgs
        Inherits EventArgs

        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
    End Class

    Public Class DialogKeyEventArgs
        Inherits EventArgs

        Public Sub New(keyCode As Keys)
            Me.KeyCode = keyCode
        End Sub

        Public ReadOnly Property KeyCode As Keys
    End Class

    Public Class TopChangeEventArgs
        Inherits EventArgs
    End Class

    Public Class SheetViewCollection
        Inherits ObjectModel.Collection(Of SheetView)
        Private ReadOnly _spread As FpSpread

        Friend Sub New(spread As FpSpread)
            _spread = spread
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As SheetView)
            item._spread = _spread
            MyBase.InsertItem(index, item)
            _spread.Invalidate()
        End Sub

        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets
                Add(s)
            Next
        End Sub
    End Class

    ''' <summary>The grid control. It shows the active sheet: column headers, row numbers, cells as
    ''' their cell types paint them, the footer and pictures placed on it.</summary>
    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event EditChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event DialogKey As EventHandler(Of DialogKeyEventArgs)
        Public Event TopChange As EventHandler(Of TopChangeEventArgs)

        Private ReadOnly _vs As New VScrollBar With {.Visible = False}
        Private ReadOnly _hs As New HScrollBar With {.Visible = False}
        Private ReadOnly _ed As New TextBox With {.Visible = False, .BorderStyle = BorderStyle.None}
        Private _edCell As Cell, _edOld As Object, _edR, _edC As Integer
        Private _top, _left As Integer
        ''' <summary>Pictures laid over the grid (AddImageOnSpread), in control coordinates.</summary>
        Friend ReadOnly Pictures As New List(Of KeyValuePair(Of Image, Rectangle))

        Public ReadOnly Property Sheets As SheetViewCollection
        Public ReadOnly Property NamedStyles As New List(Of NamedStyle)
        Public Property ActiveSheetIndex As Integer
        Public Property BorderStyle As BorderStyle
        ''' <summary>
        ''' Skin and FocusRenderer are kept only here. The grid always paints in its own fixed
        ''' colors, whereas Spread repaints itself with the chosen skin.
        ''' </summary>
        Public Property Skin As DefaultSpreadSkins
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
        Public ReadOnly Property HorizontalScrollBar As New ScrollBarLook
        Public ReadOnly Property VerticalScrollBar As New ScrollBarLook
        Public Property RetainSelectionBlock As Boolean
        Public Property EditModeReplace As Boolean
        Public Property FocusRenderer As Object
        ''' <summary>
        ''' No sheet tab strip is ever painted here, whatever the policy, whereas Spread shows sheet
        ''' tabs when this is Always.
        ''' </summary>
        Public Property TabStripPolicy As TabStripPolicy
        Public ReadOnly Property TabStrip As New TabStripLook
        Public Property TabStripInsertTab As Boolean

        ''' <summary>
        ''' The legacy argument is ignored here, whereas Spread changes some behaviors by it.
        ''' </summary>
        Public Sub New(Optional legacy As LegacyBehaviors = LegacyBehaviors.None)
            Sheets = New SheetViewCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.Selectable Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
            Controls.AddRange({_vs, _hs, _ed})
            AddHandler _vs.ValueChanged, Sub() SetTop(_vs.Value)
            AddHandler _hs.ValueChanged, Sub()
                                             _left = _hs.Value
                                             Invalidate()
                                         End Sub
            AddHandler _ed.TextChanged, AddressOf EditorChanged
            AddHandler _ed.LostFocus, Sub() EndEdit(True)
            AddHandler _ed.KeyDown, Sub(s, e) If e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then e.Handled = ProcessDialogKey(e.KeyData)
        End Sub

        Public ReadOnly Property ActiveSheet As SheetView
            Get
                Return Sheets(ActiveSheetIndex)
            End Get
        End Property

        Private ReadOnly _inputMaps As New Dictionary(Of InputMapMode, InputMap)

        ''' <summary>
        ''' The map is stored but never read, and the operation mode is ignored. Keys are handled
        ''' only by the fixed code in ProcessDialogKey, OnKeyDown and OnKeyPress, whereas Spread
        ''' runs the action mapped to each keystroke.
        ''' </summary>
        Public Sub SetInputMap(mode As InputMapMode, operation As OperationMode, map As InputMap)
            _inputMaps(mode) = map
        End Sub

        ''' <summary>The index of the last row shown, so it is RowCount - 1 once the grid is scrolled
        ''' to its end; 0 when no row is shown.</summary>
        Public Function GetViewportBottomRow(viewport As Integer) As Integer
            ' The viewport argument is ignored, because there is only ever one viewport here.
            Dim rs = VisRows()
            Return If(rs.Count = 0, 0, rs.Last()(0))
        End Function

#Region "Layout"
        Private ReadOnly Property Sv As SheetView
            Get
                Return If(Sheets.Count > ActiveSheetIndex, ActiveSheet, Nothing)
            End Get
        End Property

        Private Function HeadW() As Integer
            Return If(Sv.RowHeader.Visible, CInt(Sv.RowHeader.Columns.Items.Sum(Function(c) c.Width)), 0)
        End Function

        Private Function Heights(a As SheetArea) As Integer
            Return If(a.Visible, CInt(a.Rows.Items.Where(Function(r) r.Visible).Sum(Function(r) r.Height)), 0)
        End Function

        Private Function ViewBottom() As Integer
            Return ClientSize.Height - Heights(Sv.ColumnFooter) - If(_hs.Visible, _hs.Height, 0)
        End Function

        ''' <summary>Shown columns from the first scrolled-to one: {index, x, width}.</summary>
        Private Function VisCols() As List(Of Integer())
            Dim l As New List(Of Integer()), x = HeadW(), right = ClientSize.Width - If(_vs.Visible, _vs.Width, 0)
            For Each col In Sv.Columns.Items.Skip(_left).Where(Function(c) c.Visible AndAlso c.Width > 0)
                If x >= right Then Exit For
                l.Add({col.Index, x, CInt(col.Width)})
                x += CInt(col.Width)
            Next
            Return l
        End Function

        ''' <summary>Shown rows of an area placed from y down to bottom: {index, y, height}.</summary>
        Private Function Lay(a As SheetArea, first As Integer, y As Integer, bottom As Integer) As List(Of Integer())
            Dim l As New List(Of Integer())
            For r = first To a.RowCount - 1
                If y >= bottom Then Exit For
                Dim row = a.Rows.Items(r)
                If row.Visible AndAlso row.Height > 0 Then l.Add({r, y, CInt(row.Height)}) : y += CInt(row.Height)
            Next
            Return l
        End Function

        Private Function VisRows() As List(Of Integer())
            If Sv Is Nothing Then Return New List(Of Integer())
            Return Lay(Sv.Data, _top, Heights(Sv.ColumnHeader), ViewBottom())
        End Function

        Private Sub UpdateBars()
            Dim viewH = ClientSize.Height - Heights(Sv.ColumnHeader) - Heights(Sv.ColumnFooter)
            Dim fit = Math.Max(1, viewH \ Math.Max(1, CInt(Sv.Rows.Default.Height)))
            Dim needV = VerticalScrollBarPolicy <> ScrollBarPolicy.Never AndAlso Sv.Rows.Items.Where(Function(r) r.Visible).Sum(Function(r) r.Height) > viewH
            Dim needH = HorizontalScrollBarPolicy <> ScrollBarPolicy.Never AndAlso Sv.Columns.Items.Where(Function(c) c.Visible).Sum(Function(c) c.Width) > ClientSize.Width - HeadW() - If(needV, _vs.Width, 0)
            _top = If(needV, Math.Min(_top, Math.Max(0, Sv.RowCount - fit)), 0)
            If Not needH Then _left = 0
            _vs.Visible = needV : _hs.Visible = needH
            _vs.SetBounds(ClientSize.Width - _vs.Width, 0, _vs.Width, ClientSize.Height - If(needH, _hs.Height, 0))
            _hs.SetBounds(0, ClientSize.Height - _hs.Height, ClientSize.Width - If(needV, _vs.Width, 0), _hs.Height)
            _vs.Maximum = Math.Max(0, Sv.RowCount - 1) : _vs.LargeChange = fit : _vs.Value = Math.Min(_top, _vs.Maximum)
            _hs.Maximum = Math.Max(0, Sv.ColumnCount - 1) : _hs.LargeChange = 1 : _hs.Value = Math.Min(_left, _hs.Maximum)
        End Sub

        Private Sub SetTop(top As Integer)
            If top = _top Then Return
            _top = top
            Invalidate()
            RaiseEvent TopChange(Me, New TopChangeEventArgs())
        End Sub

        ''' <summary>Scrolls a shown grid so that the cell is in view.</summary>
        Friend Sub ShowCell(row As Integer, column As Integer)
            If Not Visible Then Return
            Dim t = Math.Min(_top, Math.Max(0, row))
            Do While row > t AndAlso Not Lay(Sv.Data, t, Heights(Sv.ColumnHeader), ViewBottom()).Any(Function(x) x(0) = row AndAlso x(1) + x(2) <= ViewBottom())
                t += 1
            Loop
            SetTop(t)
            If column < _left Then _left = Math.Max(0, column)
            Do While column > _left AndAlso Not VisCols().Any(Function(x) x(0) = column AndAlso x(1) + x(2) <= ClientSize.Width)
                _left += 1
            Loop
        End Sub

        Private Function CellRect(row As Integer, column As Integer) As Rectangle
            Dim r = VisRows().FirstOrDefault(Function(x) x(0) = row), c = VisCols().FirstOrDefault(Function(x) x(0) = column)
            Return If(r Is Nothing OrElse c Is Nothing, Rectangle.Empty, New Rectangle(c(1), r(1), c(2), r(2)))
        End Function

        ''' <summary>{0, row, column} for a data cell, {1, header row, column} for a column header, or Nothing.</summary>
        Private Function HitTest(p As Point) As Integer()
            If Sv Is Nothing Then Return Nothing
            Dim c = VisCols().FirstOrDefault(Function(x) p.X >= x(1) AndAlso p.X < x(1) + x(2))
            If c Is Nothing Then Return Nothing
            Dim h = Lay(Sv.ColumnHeader, 0, 0, Heights(Sv.ColumnHeader)).FirstOrDefault(Function(x) p.Y >= x(1) AndAlso p.Y < x(1) + x(2))
            If h IsNot Nothing AndAlso Sv.ColumnHeader.Visible Then Return {1, h(0), c(0)}
            Dim r = VisRows().FirstOrDefault(Function(x) p.Y >= x(1) AndAlso p.Y < x(1) + x(2))
            Return If(r Is Nothing, Nothing, {0, r(0), c(0)})
        End Function
#End Region

#Region "Painting"
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            If Sv IsNot Nothing Then
                UpdateBars()
                Dim cols = VisCols(), rows = VisRows(), hh = Heights(Sv.ColumnHeader), hw = HeadW()
                PaintArea(g, Sv.Data, rows, cols, False)
                If Sv.ColumnHeader.Visible Then PaintArea(g, Sv.ColumnHeader, Lay(Sv.ColumnHeader, 0, 0, hh), cols, True)
                If Sv.ColumnFooter.Visible Then PaintArea(g, Sv.ColumnFooter, Lay(Sv.ColumnFooter, 0, ViewBottom(), ClientSize.Height), cols, True)
                If hw > 0 Then
                    g.FillRectangle(SystemBrushes.Control, 0, 0, hw, hh)
                    For Each r In rows
                        Dim rc As New Rectangle(0, r(1), hw, r(2))
                        g.FillRectangle(SystemBrushes.Control, rc)
                        g.DrawRectangle(SystemPens.ControlDark, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                        CellType.BaseCellType.DrawText(g, rc, (r(0) + 1).ToString(), ForeColor, Font, CellHorizontalAlignment.Center, CellVerticalAlignment.Center)
                    Next
                End If
                Dim act = CellRect(Sv.ActiveRowIndex, Sv.ActiveColumnIndex)
                If Not act.IsEmpty Then
                    Using p As New Pen(Color.FromArgb(33, 115, 70), 2)
                        g.DrawRectangle(p, act.X + 1, act.Y + 1, act.Width - 2, act.Height - 2)
                    End Using
                End If
                For Each p In Pictures
                    g.DrawImage(p.Key, p.Value)
                Next
            End If
            ' Every style other than None draws a one-pixel gray line, whereas Fixed3D gives a
            ' sunken 3D border in Spread.
            If BorderStyle <> BorderStyle.None Then ControlPaint.DrawBorder(g, ClientRectangle, Color.Gray, ButtonBorderStyle.Solid)
            MyBase.OnPaint(e)
        End Sub

        Private Sub PaintArea(g As Graphics, a As SheetArea, rows As List(Of Integer()), cols As List(Of Integer()), header As Boolean)
            Dim covered As New HashSet(Of Long)
            Dim lone = Not Sv.IsSelected(Sv.ActiveRowIndex + 1, Sv.ActiveColumnIndex) AndAlso Not Sv.IsSelected(Sv.ActiveRowIndex - 1, Sv.ActiveColumnIndex) AndAlso
                Not Sv.IsSelected(Sv.ActiveRowIndex, Sv.ActiveColumnIndex + 1) AndAlso Not Sv.IsSelected(Sv.ActiveRowIndex, Sv.ActiveColumnIndex - 1)
            For Each r In rows
                Dim row = a.Rows.Items(r(0))
                For Each c In cols
                    If covered.Contains(r(0) * 100000L + c(0)) Then Continue For
                    Dim cell As Cell = Nothing, rc As New Rectangle(c(1), r(1), c(2), r(2))
                    row.Cells.TryGetValue(c(0), cell)
                    If cell IsNot Nothing AndAlso (cell.RowSpan > 1 OrElse cell.ColumnSpan > 1) Then
                        Dim sr = rows.Where(Function(x) x(0) >= r(0) AndAlso x(0) < r(0) + cell.RowSpan).ToList()
                        Dim sc = cols.Where(Function(x) x(0) >= c(0) AndAlso x(0) < c(0) + cell.ColumnSpan).ToList()
                        rc.Size = New Size(sc.Sum(Function(x) x(2)), sr.Sum(Function(x) x(2)))
                        For Each x In sr
                            For Each y In sc
                                covered.Add(x(0) * 100000L + y(0))
                            Next
                        Next
                    End If
                    Dim st = a.Merged(row, c(0))
                    Dim back = If(st.BackColor.IsEmpty, If(header, SystemColors.Control, Color.White), st.BackColor)
                    If Not header AndAlso Not lone AndAlso Sv.IsSelected(r(0), c(0)) Then back = Color.FromArgb(205, 225, 250)
                    Using b As New SolidBrush(back)
                        g.FillRectangle(b, rc)
                    End Using
                    Dim fore = If(st.ForeColor.IsEmpty, ForeColor, st.ForeColor), font = If(st.Font, Me.Font)
                    If header Then
                        Dim txt = If(a Is Sv.ColumnHeader, Sv.HeaderText(r(0), c(0)), Convert.ToString(cell?.Value))
                        CellType.BaseCellType.DrawText(g, rc, txt, fore, font, If(st.HorizontalAlignment = CellHorizontalAlignment.General, CellHorizontalAlignment.Center, st.HorizontalAlignment), CellVerticalAlignment.Center)
                    Else
                        st.CellType.Paint(g, rc, cell?.Value, fore, font, st.HorizontalAlignment, st.VerticalAlignment)
                    End If
                    g.DrawRectangle(If(header, SystemPens.ControlDark, Pens.LightGray), rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                Next
            Next
        End Sub
#End Region

#Region "Mouse and keys"
        ''' <summary>
        ''' A column header only raises CellClick here. Dragging a header border never resizes a
        ''' column, which Spread allows.
        ''' </summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            EndEdit(True)
            Focus()
            Dim h = HitTest(e.Location)
            If h Is Nothing Then Return
            If h(0) = 1 Then
                RaiseEvent CellClick(Me, New CellClickEventArgs(h(1), h(2), e.Button, True))
                Return
            End If
            Dim r = h(1), c = h(2)
            If e.Button = MouseButtons.Left Then
                If ModifierKeys = Keys.Shift Then Sv.Extend(r, c) Else Sv.SetActiveCell(r, c)
            End If
            RaiseEvent CellClick(Me, New CellClickEventArgs(r, c, e.Button, False))
            If e.Button <> MouseButtons.Left OrElse Not Sv.CanEdit(r, c) Then Return
            Dim cell = Sv.Cells(r, c), t = Sv.Data.Merged(cell.Row, c).CellType
            If TypeOf t Is CellType.CheckBoxCellType Then cell.Value = Not CellType.BaseCellType.Truthy(cell.Value)
            If Not t.Typed Then RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(r, c))
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim h = HitTest(e.Location)
            If h Is Nothing Then Return
            RaiseEvent CellDoubleClick(Me, New CellClickEventArgs(h(1), h(2), e.Button, h(0) = 1))
            If h(0) = 0 AndAlso e.Button = MouseButtons.Left Then BeginEdit(Nothing)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If _vs.Visible Then _vs.Value = Math.Max(0, Math.Min(_vs.Maximum - _vs.LargeChange + 1, _vs.Value - Math.Sign(e.Delta) * 3))
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.F2 AndAlso Not e.Handled Then BeginEdit(Nothing)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Not e.Handled AndAlso Not Char.IsControl(e.KeyChar) Then BeginEdit(e.KeyChar.ToString())
        End Sub

        ''' <summary>Enter, Escape, Tab and the arrows: end editing, raise DialogKey, then move.</summary>
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim k = keyData And Keys.KeyCode
            ' Only these keys are handled. Home, End, the page keys and the clipboard, undo and
            ' redo shortcuts do nothing here, whereas Spread's default input map acts on them.
            If Sv Is Nothing OrElse Not {Keys.Enter, Keys.Escape, Keys.Tab, Keys.Up, Keys.Down, Keys.Left, Keys.Right}.Contains(k) Then Return MyBase.ProcessDialogKey(keyData)
            EndEdit(k <> Keys.Escape)
            RaiseEvent DialogKey(Me, New DialogKeyEventArgs(k))
            Dim r = Sv.ActiveRowIndex, c = Sv.ActiveColumnIndex
            Select Case k
                Case Keys.Up, Keys.Down
                    r = Sv.NextVisibleRow(r, If(k = Keys.Up, -1, 1))
                Case Keys.Left
                    c = Math.Max(0, c - 1)
                Case Keys.Right, Keys.Tab
                    c = Math.Min(Sv.ColumnCount - 1, c + 1)
                Case Else
                    Return True
            End Select
            ' Shift is not applied to Tab, so Shift+Tab moves right like Tab here, whereas Spread
            ' moves left on Shift+Tab.
            If (keyData And Keys.Shift) = Keys.Shift AndAlso k <> Keys.Tab Then Sv.Extend(r, c) Else Sv.SetActiveCell(r, c)
            Return True
        End Function
#End Region

#Region "Editing"
        ''' <summary>Opens the text editor on the active cell when it may be typed into; text Nothing
        ''' edits the cell's current text, else the typed text replaces it.</summary>
        Private Sub BeginEdit(text As String)
            Dim r = Sv.ActiveRowIndex, c = Sv.ActiveColumnIndex
            If _edCell IsNot Nothing OrElse Not Sv.CanEdit(r, c) Then Return
            Dim cell = Sv.Cells(r, c), rc = CellRect(r, c)
            If Not Sv.Data.Merged(cell.Row, c).CellType.Typed OrElse rc.IsEmpty Then Return
            ' Every typed cell is edited in the same plain TextBox here, whatever its cell type,
            ' whereas Spread opens the cell type's own editor.
            _ed.Text = cell.Text
            _ed.Bounds = Rectangle.Inflate(rc, -2, -2)
            _ed.Font = Font
            _edCell = cell : _edOld = cell.Value : _edR = r : _edC = c
            _ed.Visible = True
            _ed.Focus()
            If text IsNot Nothing Then _ed.Text = text
            _ed.SelectionStart = _ed.TextLength
        End Sub

        ''' <summary>Focus moving into the cell editor is no entry into the grid.</summary>
        Protected Overrides Sub OnEnter(e As EventArgs)
            If _edCell Is Nothing Then MyBase.OnEnter(e)
        End Sub

        Private Sub EditorChanged(sender As Object, e As EventArgs)
            If _edCell Is Nothing Then Return
            ' The cell's text is written on each keystroke here, and Escape later restores the old
            ' value. Spread leaves the cell unchanged until editing stops.
            _edCell.Text = _ed.Text
            RaiseEvent EditChange(Me, New EditorNotifyEventArgs(_edR, _edC))
        End Sub

        Private Sub EndEdit(commit As Boolean)
            Dim cell = _edCell
            If cell Is Nothing Then Return
            _edCell = Nothing
            If Not commit Then cell.Value = _edOld
            If _ed.Focused Then Focus()
            _ed.Visible = False
            Invalidate()
        End Sub
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
