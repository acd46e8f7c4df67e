' Stand-in for the printer: every printed page becomes a UTF-8 text file in the folder that BRARITO_PRINT_DIR names.
Namespace pelnodexModComSpread
    Friend Module Printer
        Private _seq As Integer

        Friend ReadOnly Property Folder As String
            Get
                Return If(Environment.GetEnvironmentVariable("BRARITO_PRINT_DIR"), Path.Combine(Path.GetTempPath(), "brarito-print"))
            End Get
        End Property

        ''' <summary>Prints a sheet's visible rows, rowsPerPage a page, to files "page-&lt;time&gt;-&lt;n&gt;.txt": each
        ''' page has the head lines ("/p" becomes the page number), then "H&lt;row&gt;,&lt;col&gt;" lines for shown
        ''' column headers, "&lt;row&gt;,&lt;col&gt;&lt;TAB&gt;&lt;tag&gt;&lt;TAB&gt;&lt;text&gt;" for every non-empty visible
        ''' cell (line breaks in a text as \n) and a "picture&lt;TAB&gt;x,y,width,height" line per picture.</summary>
        Friend Sub PrintSheet(spr As FarPoint.Win.Spread.FpSpread, sv As FarPoint.Win.Spread.SheetView, head As String(), rowsPerPage As Integer)
            Dim cols = sv.Columns.Items.Where(Function(c) c.Visible).Select(Function(c) c.Index).ToList()
            Dim rows = Enumerable.Range(0, sv.RowCount).Where(Function(r) sv.Rows(r).Visible).ToList()
            Dim esc = Function(s As String) s.Replace(vbCrLf, "\n").Replace(vbLf, "\n").Replace(vbTab, " ")
            For p = 0 To Math.Max(1, CInt(Math.Ceiling(rows.Count / CDbl(rowsPerPage)))) - 1
                Dim l As New List(Of String)
                For Each h In head
                    l.Add(h.Replace("/p", (p + 1).ToString()))
                Next
                For hr = 0 To If(sv.ColumnHeader.Visible, sv.ColumnHeader.RowCount, 0) - 1
                    For Each c In cols
                        Dim t = sv.HeaderText(hr, c)
                        If t <> "" Then l.Add($"H{hr},{c}{vbTab}{vbTab}{esc(t)}")
                    Next
                Next
                For Each r In rows.Skip(p * rowsPerPage).Take(rowsPerPage)
                    For Each c In cols
                        Dim cell = sv.Cells(r, c)
                        If cell.Text <> "" Then l.Add($"{r},{c}{vbTab}{TryCast(cell.Tag, String)}{vbTab}{esc(cell.Text)}")
                    Next
                Next
                l.AddRange(spr.Pictures.Select(Function(x) $"picture{vbTab}{x.Value.X},{x.Value.Y},{x.Value.Width},{x.Value.Height}"))
                Directory.CreateDirectory(Folder)
                _seq += 1
                File.WriteAllLines(Path.Combine(Folder, $"page-{Now:yyyyMMddHHmmssfff}-{_seq}.txt"), l, New Text.UTF8Encoding(False))
            Next
        End Sub
    End Module
End Namespace
