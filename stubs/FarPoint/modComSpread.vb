' Stand-in for the vendor's grid helpers (pelnodexModComSpread): cells by column tag or cell tag, cursor, Excel export, search, check-all, pictures, printing.
Namespace pelnodexModComSpread
    Public Module modComSpread
        Public Function CellX(sv As SheetView, row As Integer, column As Integer) As Cell
            Return sv.Cells(row, column)
        End Function

        ''' <summary>The cell of the row in the column whose Tag is columnTag.</summary>
        Public Function CellX(sv As SheetView, row As Integer, columnTag As String) As Cell
            Return sv.Cells(row, sv.Columns(columnTag).Index)
        End Function

        ''' <summary>Gives every grid inside the control the ordinary arrow cursor.</summary>
        Public Sub SpreadSetCursor(owner As Control)
            For Each c As Control In owner.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Default
                SpreadSetCursor(c)
            Next
        End Sub

        ''' <summary>Writes the active sheet's visible columns (header rows first when header is True, then
        ''' the cell texts of visible rows) as CSV with a UTF-8 mark, which Excel opens, to the file named by
        ''' BRARITO_EXPORT_PATH or else picked by the user.</summary>
        Public Sub SaveExcel(name As String, spr As FpSpread, header As Boolean)
            Dim file = Environment.GetEnvironmentVariable("BRARITO_EXPORT_PATH")
            If String.IsNullOrEmpty(file) Then
                Using d As New SaveFileDialog With {.FileName = name & ".csv", .Filter = "CSV (*.csv)|*.csv"}
                    If d.ShowDialog() <> DialogResult.OK Then Return
                    file = d.FileName
                End Using
            End If
            Dim sv = spr.ActiveSheet
            Dim cols = sv.Columns.Items.Where(Function(c) c.Visible).Select(Function(c) c.Index).ToList()
            Dim csv = Function(s As String) If(s.IndexOfAny({","c, """"c, ChrW(13), ChrW(10)}) < 0, s, """" & s.Replace("""", """""") & """")
            Dim line = Function(r As Integer, head As Boolean) String.Join(",", cols.Select(Function(c) csv(If(head, sv.HeaderText(r, c), sv.Cells(r, c).Text))))
            Dim lines As New List(Of String)
            For hr = 0 To If(header, sv.ColumnHeader.RowCount, 0) - 1
                lines.Add(line(hr, True))
            Next
            For r = 0 To sv.RowCount - 1
                If sv.Rows(r).Visible Then lines.Add(line(r, False))
            Next
            IO.File.WriteAllLines(file, lines, New Text.UTF8Encoding(True))
        End Sub

        ''' <summary>A small find box for one column: each Enter makes the next row (from row on) whose
        ''' text there contains the typed text the active row; Escape closes it.</summary>
        Public Sub SprSearchShow(spr As FpSpread, sheetIndex As Integer, column As Integer, row As Integer)
            Dim sv = spr.Sheets(sheetIndex)
            Dim box As New TextBox With {.Dock = DockStyle.Fill}
            Dim f As New Form With {.Text = "찾기", .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.Manual,
                .Location = Cursor.Position, .ClientSize = New Size(200, box.Height)}
            f.Controls.Add(box)
            AddHandler box.KeyDown, Sub(s, e)
                                        If e.KeyCode = Keys.Escape Then f.Close()
                                        If e.KeyCode <> Keys.Enter Then Return
                                        e.SuppressKeyPress = True
                                        For i = 0 To sv.RowCount - 1
                                            Dim r = (row + i) Mod sv.RowCount
                                            If sv.Cells(r, column).Text.Contains(box.Text) Then
                                                sv.SetActiveCell(r, column)
                                                row = r + 1
                                                Return
                                            End If
                                        Next
                                    End Sub
            f.Show(spr.FindForm())
        End Sub

        ''' <summary>A click on a check box column's header ticks every row, or clears them all when all are ticked.</summary>
        Public Sub CheckAll_SpreadHeader(spr As FpSpread, e As CellClickEventArgs)
            Dim sv = spr.ActiveSheet
            Dim all = Enumerable.Range(0, sv.RowCount).All(Function(r) CellType.BaseCellType.Truthy(sv.Cells(r, e.Column).Value))
            For r = 0 To sv.RowCount - 1
                sv.Cells(r, e.Column).Value = Not all
            Next
        End Sub

        ''' <summary>Makes the right-clicked cell the active cell, keeping the selection when the cell lies in it.</summary>
        Public Sub SetActiveCell_RClick(spr As FpSpread, e As CellClickEventArgs)
            If Not e.ColumnHeader AndAlso Not spr.ActiveSheet.IsSelected(e.Row, e.Column) Then spr.ActiveSheet.SetActiveCell(e.Row, e.Column)
        End Sub

        ''' <summary>Lays a picture over the grid at x, y with the given size; it is shown and printed.</summary>
        Public Sub AddImageOnSpread(spr As FpSpread, image As Image, x As Integer, y As Integer, width As Integer, height As Integer)
            spr.Pictures.Add(New KeyValuePair(Of Image, Rectangle)(image, New Rectangle(x, y, width, height)))
            spr.Invalidate()
        End Sub

        ''' <summary>Prints the sheet as one page on the printer stand-in.</summary>
        <Runtime.CompilerServices.Extension>
        Public Sub SafePrint(spr As FpSpread, source As FpSpread, sheetIndex As Integer)
            Printer.PrintSheet(source, source.Sheets(sheetIndex), {}, Integer.MaxValue)
        End Sub
    End Module

    Public Module MoveCellExtensions
        ''' <summary>Moves the active cell to the next visible row, or the previous one when there is none below.</summary>
        <Runtime.CompilerServices.Extension>
        Public Sub MoveNextRow(sv As SheetView)
            Dim r = sv.NextVisibleRow(sv.ActiveRowIndex, 1)
            sv.SetActiveCell(If(r = sv.ActiveRowIndex, sv.NextVisibleRow(r, -1), r), sv.ActiveColumnIndex)
        End Sub

        ''' <summary>Moves the active cell right, past the last column to the next visible row's first
        ''' cells; with skipLocked it passes over cells a user may not edit.</summary>
        <Runtime.CompilerServices.Extension>
        Public Sub MoveNextCell(sv As SheetView, skipLocked As Boolean)
            Dim r = sv.ActiveRowIndex, c = sv.ActiveColumnIndex
            For n = 1 To sv.ColumnCount * 2
                c += 1
                If c >= sv.ColumnCount Then
                    If sv.NextVisibleRow(r, 1) = r Then Return
                    r = sv.NextVisibleRow(r, 1) : c = 0
                End If
                If sv.Columns(c).Visible AndAlso (Not skipLocked OrElse sv.CanEdit(r, c)) Then
                    sv.SetActiveCell(r, c)
                    Return
                End If
            Next
        End Sub
    End Module

    ''' <summary>Reads and writes the cells of a form-like sheet by the Tag each cell carries.</summary>
    Public Class SheetViewTagEditor
        Private ReadOnly _sv As SheetView

        Public Sub New(sv As SheetView)
            _sv = sv
        End Sub

        Private Function Find(tag As String) As Cell
            Return _sv.Rows.Items.SelectMany(Function(r) r.Cells.Values.OrderBy(Function(c) c.Col)).FirstOrDefault(Function(c) Equals(c.Tag, tag))
        End Function

        Public Function GetRow(tag As String) As Integer
            Dim c = Find(tag)
            Return If(c Is Nothing, -1, _sv.Rows.Items.IndexOf(c.Row))
        End Function

        Public Function GetCol(tag As String) As Integer
            Dim c = Find(tag)
            Return If(c Is Nothing, -1, c.Col)
        End Function

        Public Function GetValue(tag As String) As Object
            Return Find(tag).Value
        End Function

        Public Sub SetValue(tag As String, value As Object)
            Find(tag).Value = value
        End Sub
    End Class

    Public Class clsSpreadPrint
        ''' <summary>Prints a list sheet, 40 rows a page, each page headed by "title", "condition" and
        ''' "page" lines ("/p" is the page number); the layout options are not used.</summary>
        Public Shared Sub EasyPrint(spr As FpSpread, sheetIndex As Integer, title As String, condition As String, condition2 As String, page As String, ParamArray options As Object())
            Printer.PrintSheet(spr, spr.Sheets(sheetIndex), {"title" & vbTab & title, "condition" & vbTab & condition, "condition" & vbTab & condition2, "page" & vbTab & page}, 40)
        End Sub
    End Class
End Namespace
