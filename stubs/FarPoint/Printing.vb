' Stands in for FarPoint Spread for Windows Forms: printing a sheet (PrintSheet, SafePrint) through
' System.Drawing.Printing with the sheet's PrintInfo. Written from the project's callers only.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.IO
Imports System.Windows.Forms

Namespace FarPoint.Win.Spread
    Partial Public Class FpSpread
        ''' <summary>Prints a sheet (index, or -1 for the active one); shows a preview when PrintInfo.Preview.</summary>
        Public Sub PrintSheet(sheetIndex As Integer)
            ' An index of -1, or any index outside Sheets, prints only the active sheet in this
            ' stub, unlike Spread, where -1 prints every sheet.
            Dim sh = If(sheetIndex < 0 OrElse sheetIndex >= Sheets.Count, ActiveSheet, Sheets(sheetIndex))
            If sh Is Nothing Then Return
            EndEdit(True)
            Dim job As New SheetPrintJob(sh)
            If sh.PrintInfo.Preview Then
                Using dlg As New PrintPreviewDialog With {.Document = job.Document, .Width = 900, .Height = 800}
                    ' Mono's preview toolbar (a ToolBar; .NET's is a ToolStrip) leaves its print button undone: print from it.
                    For Each tb In dlg.Controls.OfType(Of ToolBar)()
                        AddHandler tb.ButtonClick, Sub(s, ev)
                                                       If tb.Buttons.IndexOf(ev.Button) = 0 Then job.Print() : dlg.Close()
                                                   End Sub
                    Next
                    dlg.ShowDialog(FindForm())
                End Using
            Else
                job.Print()
            End If
        End Sub

        Public Sub PrintSheet(sheet As SheetView)
            PrintSheet(Sheets.IndexOf(sheet))
        End Sub

        ''' <summary>Prints a sheet of a spread on the calling thread, without preview.</summary>
        Public Sub SafePrint(spread As FpSpread, sheetIndex As Integer)
            Dim sh = If(sheetIndex < 0 OrElse sheetIndex >= spread.Sheets.Count, spread.ActiveSheet, spread.Sheets(sheetIndex))
            If sh Is Nothing Then Return
            spread.EndEdit(True)
            Call New SheetPrintJob(sh).Print()
        End Sub
    End Class

    ''' <summary>Pages of one sheet laid out by its PrintInfo, drawn through a PrintDocument.</summary>
    Friend Class SheetPrintJob
        Private ReadOnly _sheet As SheetView
        Private ReadOnly _pi As PrintInfo
        Private ReadOnly _geo As SheetGeometry
        Private _pages As List(Of Rectangle) ' X=first col, Width=col count, Y=first row, Height=row count
        Private _scale As Single
        Private ReadOnly _hdrH, _hdrW As Single ' the visible column header's height and row header's width, sheet pixels
        Private _pageIndex, _first, _last As Integer
        Public ReadOnly Document As New PrintDocument

        Public Sub New(sheet As SheetView)
            _sheet = sheet : _pi = sheet.PrintInfo
            _geo = New SheetGeometry(sheet, 1)
            ' Headers shown on the sheet print on every page (above and left of the cells).
            If sheet.ColumnHeader.Visible Then
                Dim hs = sheet.ColumnHeader.HeaderSheet
                For r = 0 To hs.RowCount - 1
                    If hs.RowData(r).Visible Then _hdrH += hs.GetRowHeight(r)
                Next
            End If
            _hdrW = sheet.RowHeader.TotalWidth
            If Not String.IsNullOrEmpty(_pi.Printer) Then Document.PrinterSettings.PrinterName = _pi.Printer
            Document.DocumentName = If(_pi.JobName <> "", _pi.JobName, sheet.SheetName)
            If _pi.Orientation = PrintOrientation.Landscape Then
                ' A landscape job goes out as a page of the paper turned (width and height swapped), not with the
                ' print system's landscape option: CUPS turns the pages after the first of such a job a second time.
                Dim paper = Document.DefaultPageSettings.PaperSize
                Document.DefaultPageSettings.PaperSize = New PaperSize(paper.PaperName, paper.Height, paper.Width)
            End If
            If _pi.Margin.Left > 0 OrElse _pi.Margin.Top > 0 OrElse _pi.Margin.Right > 0 OrElse _pi.Margin.Bottom > 0 Then
                Document.DefaultPageSettings.Margins = New Margins(_pi.Margin.Left, If(_pi.Margin.Right > 0, _pi.Margin.Right, 50), If(_pi.Margin.Top > 0, _pi.Margin.Top, 50), If(_pi.Margin.Bottom > 0, _pi.Margin.Bottom, 50))
            Else
                Document.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)
            End If
            AddHandler Document.BeginPrint, AddressOf BeginPrint
            AddHandler Document.PrintPage, AddressOf PrintPage
        End Sub

        ''' <summary>Prints; with PrintToPdf the pages go to PdfFileName only (Mono prints a print-to-file job on the printer
        ''' as well, so the pages are drawn by a controller of this job's own that writes the PDF).</summary>
        Public Sub Print()
            If _pi.PrintToPdf AndAlso Not String.IsNullOrEmpty(_pi.PdfFileName) Then
                Document.PrintController = New PdfPrintController(Path.GetFullPath(_pi.PdfFileName))
            Else
                Document.PrintController = New StandardPrintController()
            End If
            Document.Print()
        End Sub

        Private Function Area(e As PrintPageEventArgs) As RectangleF
            Dim m = e.MarginBounds
            Return New RectangleF(m.X, m.Y + HeaderHeight(), m.Width, m.Height - HeaderHeight() - FooterHeight())
        End Function

        Private Function HeaderHeight() As Single
            Return If(String.IsNullOrEmpty(_pi.Header), 0, 30 * (_pi.Header.Split(New String() {"/n"}, StringSplitOptions.None).Length))
        End Function

        Private Function FooterHeight() As Single
            Return If(String.IsNullOrEmpty(_pi.Footer), 0, 25 * (_pi.Footer.Split(New String() {"/n"}, StringSplitOptions.None).Length))
        End Function

        ''' <summary>Splits visible rows/columns into pages that fit (width, height are in sheet pixels).</summary>
        Private Shared Function Split(arr As Single(), n As Integer, avail As Single, breaks As Func(Of Integer, Boolean)) As List(Of Integer())
            Dim res As New List(Of Integer())
            Dim start = 0
            While start < n
                Dim e = start
                Dim used As Single = 0
                While e < n
                    Dim h = arr(e + 1) - arr(e)
                    If e > start AndAlso (breaks(e) OrElse used + h > avail) Then Exit While
                    used += h : e += 1
                End While
                res.Add({start, e - start})
                start = e
            End While
            ' Leave out pages that hold only hidden rows or columns.
            res.RemoveAll(Function(p) arr(p(0) + p(1)) - arr(p(0)) <= 0 AndAlso res.Count > 1)
            Return res
        End Function

        Private Sub Layout(e As PrintPageEventArgs)
            Dim a = Area(e)
            Dim k0 = 100.0F / 96.0F
            Dim lastR = _sheet.RowCount, lastC = _sheet.ColumnCount
            ' Only up to the last row/column holding something.
            Dim lr = _sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For Each kv In _sheet.CellMap
                If kv.Value.Border IsNot Nothing OrElse Not kv.Value.BackColor.IsEmpty Then lr = Math.Max(lr, CInt(kv.Key >> 20))
            Next
            For Each s In _sheet.Spans : lr = Math.Max(lr, Math.Min(_sheet.RowCount - 1, s.Row + s.RowCount - 1)) : Next
            lastR = Math.Max(0, Math.Min(_sheet.RowCount, lr + 1))
            Dim lc = _sheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data)
            For Each kv In _sheet.CellMap
                If kv.Value.Border IsNot Nothing OrElse Not kv.Value.BackColor.IsEmpty Then lc = Math.Max(lc, CInt(kv.Key And &HFFFFFL))
            Next
            For Each s In _sheet.Spans : lc = Math.Max(lc, Math.Min(_sheet.ColumnCount - 1, s.Column + s.ColumnCount - 1)) : Next
            lastC = Math.Max(0, Math.Min(_sheet.ColumnCount, lc + 1))
            Dim scale = If(_pi.ZoomFactor > 0, _pi.ZoomFactor, 1.0F)
            Dim rowBreak = Function(r As Integer) _sheet.RowList(r).PageBreak
            If _pi.UseSmartPrint Then
                Dim rules = If(_pi.SmartPrintRules IsNot Nothing AndAlso _pi.SmartPrintRules.Count > 0, _pi.SmartPrintRules.ToList(), New List(Of ScaleRule) From {New ScaleRule(ResetOption.All, 1, 0.6F, 0.1F)})
                For Each rule In rules
                    Dim s = rule.StartFactor
                    Do
                        Dim kk = k0 * s
                        Dim rp = Split(_geo.RowTop, lastR, a.Height / kk - _hdrH, rowBreak)
                        Dim cp = Split(_geo.ColLeft, lastC, a.Width / kk - _hdrW, Function(c) False)
                        Dim breaks = Enumerable.Range(1, Math.Max(0, lastR - 1)).Count(Function(r) _sheet.RowList(r).PageBreak)
                        scale = s
                        If cp.Count <= Math.Max(1, _pi.SmartPrintPagesWide) AndAlso rp.Count <= Math.Max(1, _pi.SmartPrintPagesTall) + breaks Then Exit For
                        If s - rule.Interval < rule.EndFactor - 0.0001 Then Exit Do
                        s -= rule.Interval
                    Loop
                Next
            End If
            _scale = k0 * scale
            Dim rows = Split(_geo.RowTop, lastR, a.Height / _scale - _hdrH, rowBreak)
            Dim cols = Split(_geo.ColLeft, lastC, a.Width / _scale - _hdrW, Function(c) False)
            _pages = New List(Of Rectangle)
            For Each rp In rows
                For Each cp In cols
                    _pages.Add(New Rectangle(cp(0), rp(0), cp(1), rp(1)))
                Next
            Next
            If _pages.Count = 0 Then _pages.Add(New Rectangle(0, 0, 0, 0))
            _first = 0 : _last = _pages.Count - 1
            ' PrintType.CellRange has no case here, so the whole used area still prints. Spread
            ' instead limits such a print to the cell range set by PrintInfo's RowStart, RowEnd,
            ' ColStart and ColEnd.
            If _pi.PrintType = PrintType.CurrentPage OrElse _pi.PrintType = PrintType.PageRange Then
                _first = Math.Max(0, Math.Min(_pages.Count - 1, _pi.PageStart - 1))
                _last = Math.Max(_first, Math.Min(_pages.Count - 1, _pi.PageEnd - 1))
            End If
        End Sub

        Private Sub BeginPrint(sender As Object, e As PrintEventArgs)
            _pages = Nothing : _pageIndex = 0
        End Sub

        Private Const Dpi As Single = 150

        ''' <summary>Draws the page into a bitmap the way the screen draws (pixels, zoom), then puts it on the page.</summary>
        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            If _pages Is Nothing Then Layout(e) : _pageIndex = _first
            Dim pg = _pages(_pageIndex)
            Dim a = Area(e)
            Dim px = Dpi / 100.0F
            Dim pb = e.PageBounds
            Using bmp As New Bitmap(CInt(pb.Width * px), CInt(pb.Height * px)), g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAliasGridFit
                Dim f = _scale * px
                Dim w = (_geo.ColLeft(pg.X + pg.Width) - _geo.ColLeft(pg.X) + _hdrW) * f
                Dim h = (_geo.RowTop(pg.Y + pg.Height) - _geo.RowTop(pg.Y) + _hdrH) * f
                Dim ox = a.X * px + If(_pi.Centering = Centering.Horizontal OrElse _pi.Centering = Centering.Both, Math.Max(0, (a.Width * px - w) / 2), 0)
                Dim oy = a.Y * px + If(_pi.Centering = Centering.Vertical OrElse _pi.Centering = Centering.Both, Math.Max(0, (a.Height * px - h) / 2), 0)
                _geo.Zoom = f
                PrintHeaders(g, pg, ox, oy, f)
                ox += _hdrW * f : oy += _hdrH * f : w -= _hdrW * f : h -= _hdrH * f
                _geo.OriginY = oy
                _geo.TopRow = pg.Y : _geo.LeftCol = pg.X
                _geo.OriginX = ox
                g.SetClip(New RectangleF(ox, oy, w + 1, h + 1))
                SheetPainter.PrintMode = True
                Try
                    If pg.Height > 0 AndAlso pg.Width > 0 Then
                        SheetPainter.PaintCells(g, _geo, pg.Y, pg.Y + pg.Height - 1, pg.X, pg.X + pg.Width - 1, _pi.ShowGrid, _pi.ShowColor, -1, -1)
                    End If
                    For Each s In _sheet.Shapes
                        Dim r As New RectangleF(ox + (s.Location.X - _geo.ColLeft(pg.X)) * f, oy + (s.Location.Y - _geo.RowTop(pg.Y)) * f, s.Size.Width * f, s.Size.Height * f)
                        If r.IntersectsWith(New RectangleF(ox, oy, w, h)) Then s.DrawShape(g, r)
                    Next
                    If _pi.ShowBorder Then g.DrawRectangle(Pens.Black, ox - _hdrW * f, oy - _hdrH * f, w + _hdrW * f, h + _hdrH * f)
                Finally
                    SheetPainter.PrintMode = False
                End Try
                g.ResetClip()
                Dim pageNo = _pageIndex + 1, pageCount = _pages.Count
                If Not String.IsNullOrEmpty(_pi.Header) Then DrawCodes(g, _pi.Header, New RectangleF(e.MarginBounds.X * px, e.MarginBounds.Y * px, e.MarginBounds.Width * px, HeaderHeight() * px), pageNo, pageCount, px * 100 / 96)
                If Not String.IsNullOrEmpty(_pi.Footer) Then DrawCodes(g, _pi.Footer, New RectangleF(e.MarginBounds.X * px, (e.MarginBounds.Bottom - FooterHeight()) * px, e.MarginBounds.Width * px, FooterHeight() * px), pageNo, pageCount, px * 100 / 96)
                e.Graphics.PageUnit = GraphicsUnit.Display
                e.Graphics.DrawImage(bmp, New RectangleF(0, 0, pb.Width, pb.Height))
            End Using
            _pageIndex += 1
            e.HasMorePages = _pageIndex <= _last
        End Sub

        ''' <summary>Draws the visible column header (above) and row header (left) of a page's columns and rows.</summary>
        Private Sub PrintHeaders(g As Graphics, pg As Rectangle, ox As Single, oy As Single, f As Single)
            If _hdrH <= 0 AndAlso _hdrW <= 0 Then Return
            Dim back = If(_pi.ShowColor AndAlso Not _sheet.ColumnHeader.DefaultStyle.BackColor.IsEmpty, _sheet.ColumnHeader.DefaultStyle.BackColor, Color.White)
            Dim font = SheetPainter.ScaledFont(_sheet.EffFont(-1, -1), f)
            Using br As New SolidBrush(back), pen As New Pen(Color.Gray, Math.Max(1, f)), sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap}
                Dim cell = Sub(rc As RectangleF, t As String)
                               If rc.Width <= 0 OrElse rc.Height <= 0 Then Return
                               g.FillRectangle(br, rc) : g.DrawRectangle(pen, rc.X, rc.Y, rc.Width, rc.Height)
                               g.DrawString(t, font, Brushes.Black, rc, sf)
                           End Sub
                Dim x0 = ox + _hdrW * f, y0 = oy + _hdrH * f
                If _hdrW > 0 AndAlso _hdrH > 0 Then cell(New RectangleF(ox, oy, _hdrW * f, _hdrH * f), "")
                If _hdrH > 0 Then
                    Dim hs = _sheet.ColumnHeader.HeaderSheet
                    For c = pg.X To pg.X + pg.Width - 1
                        Dim x = x0 + (_geo.ColLeft(c) - _geo.ColLeft(pg.X)) * f, cw = (_geo.ColLeft(c + 1) - _geo.ColLeft(c)) * f
                        Dim y = oy
                        For hr = 0 To hs.RowCount - 1
                            If Not hs.RowData(hr).Visible Then Continue For
                            Dim rh = hs.GetRowHeight(hr) * f
                            cell(New RectangleF(x, y, cw, rh), If(hr = hs.RowCount - 1 AndAlso hs.GetText(hr, c) = "", _sheet.ColumnHeaderText(c), hs.GetText(hr, c)))
                            y += rh
                        Next
                    Next
                End If
                If _hdrW > 0 Then
                    For r = pg.Y To pg.Y + pg.Height - 1
                        Dim y = y0 + (_geo.RowTop(r) - _geo.RowTop(pg.Y)) * f, rh = (_geo.RowTop(r + 1) - _geo.RowTop(r)) * f
                        Dim lbl = _sheet.RowList(r).Label
                        cell(New RectangleF(ox, y, _hdrW * f, rh), If(Not String.IsNullOrEmpty(lbl), lbl, If(_sheet.RowHeader.AutoText = HeaderAutoText.Blank, "", CStr(r + 1))))
                    Next
                End If
            End Using
        End Sub

        ''' <summary>Draws header/footer text with its codes: /l /c /r, /n, /fn"font" /fz"size" /fb1 /fi1 /fu1, /p, /pc.</summary>
        Private Shared Sub DrawCodes(g As Graphics, text As String, rc As RectangleF, page As Integer, pages As Integer, fontScale As Single)
            Dim lines = text.Split(New String() {"/n"}, StringSplitOptions.None)
            Dim lh = rc.Height / lines.Length
            Dim fontName = "Gulim", fontSize = 10.0F, bold = False, italic = False, under = False
            For li = 0 To lines.Length - 1
                Dim segs As New Dictionary(Of StringAlignment, List(Of Tuple(Of String, Font)))
                Dim align = StringAlignment.Near
                Dim i = 0, s = lines(li), buf As New System.Text.StringBuilder
                Dim flush = Sub()
                                If buf.Length = 0 Then Return
                                If Not segs.ContainsKey(align) Then segs(align) = New List(Of Tuple(Of String, Font))
                                Dim fs = If(bold, FontStyle.Bold, FontStyle.Regular) Or If(italic, FontStyle.Italic, FontStyle.Regular) Or If(under, FontStyle.Underline, FontStyle.Regular)
                                segs(align).Add(Tuple.Create(buf.ToString(), New Font(fontName, fontSize * fontScale, fs)))
                                buf.Clear()
                            End Sub
                Dim quoted = Function() As String
                                 If i < s.Length AndAlso s(i) = """"c Then
                                     Dim k = s.IndexOf(""""c, i + 1)
                                     If k > i Then
                                         Dim q = s.Substring(i + 1, k - i - 1) : i = k + 1 : Return q
                                     End If
                                 End If
                                 Return ""
                             End Function
                While i < s.Length
                    If s(i) = "/"c AndAlso i + 1 < s.Length Then
                        Dim rest = s.Substring(i + 1)
                        If rest.StartsWith("/") Then
                            buf.Append("/"c) : i += 2 : Continue While
                        ElseIf rest.StartsWith("pc") Then
                            buf.Append(pages) : i += 3 : Continue While
                        ElseIf rest.StartsWith("p") Then
                            buf.Append(page) : i += 2 : Continue While
                        ElseIf rest.StartsWith("c") OrElse rest.StartsWith("l") OrElse rest.StartsWith("r") Then
                            flush() : align = If(rest(0) = "c"c, StringAlignment.Center, If(rest(0) = "l"c, StringAlignment.Near, StringAlignment.Far)) : i += 2 : Continue While
                        ElseIf rest.StartsWith("fn") Then
                            flush() : i += 3 : Dim q = quoted() : If q <> "" Then fontName = q
                            Continue While
                        ElseIf rest.StartsWith("fz") Then
                            flush() : i += 3 : Dim q = quoted() : Dim z As Single : If Single.TryParse(q, z) Then fontSize = z
                            Continue While
                        ElseIf rest.StartsWith("fb") OrElse rest.StartsWith("fi") OrElse rest.StartsWith("fu") OrElse rest.StartsWith("fs") Then
                            flush()
                            Dim onOff = i + 3 < s.Length + 1 AndAlso rest.Length > 2 AndAlso rest(2) = "1"c
                            Select Case rest(1)
                                Case "b"c : bold = onOff
                                Case "i"c : italic = onOff
                                Case "u"c : under = onOff
                            End Select
                            i += If(rest.Length > 2 AndAlso Char.IsDigit(rest(2)), 4, 3) : Continue While
                        ElseIf rest.Length > 1 AndAlso rest(0) = "f"c AndAlso Char.IsDigit(rest(1)) Then
                            flush() : i += 3 : Continue While
                        ElseIf rest.StartsWith("d") Then
                            buf.Append(Date.Today.ToString("yyyy-MM-dd")) : i += 2 : Continue While
                        ElseIf rest.StartsWith("t") Then
                            buf.Append(Date.Now.ToString("HH:mm")) : i += 2 : Continue While
                        End If
                    End If
                    buf.Append(s(i)) : i += 1
                End While
                flush()
                Dim lineRc As New RectangleF(rc.X, rc.Y + li * lh, rc.Width, lh)
                For Each kv In segs
                    Dim total = kv.Value.Sum(Function(t) g.MeasureString(t.Item1, t.Item2).Width)
                    Dim x = If(kv.Key = StringAlignment.Near, lineRc.X, If(kv.Key = StringAlignment.Center, lineRc.X + (lineRc.Width - total) / 2, lineRc.Right - total))
                    For Each t In kv.Value
                        Dim sz = g.MeasureString(t.Item1, t.Item2)
                        If t.Item1.Trim() <> "" Then g.DrawString(t.Item1, t.Item2, Brushes.Black, x, lineRc.Y + (lineRc.Height - sz.Height) / 2)
                        x += sz.Width
                        t.Item2.Dispose()
                    Next
                Next
            Next
        End Sub
    End Class
    ''' <summary>Draws the pages of a PrintDocument into bitmaps (150 dpi) and writes them as a PDF, one image a page.</summary>
    Friend Class PdfPrintController
        Inherits PrintController
        Private Const Dpi As Single = 150
        Private ReadOnly _file As String
        Private ReadOnly _pages As New List(Of Tuple(Of Byte(), Integer, Integer, SizeF)) ' JPEG, pixel width/height, size in points
        Private _bmp As Bitmap, _g As Graphics, _size As SizeF

        Public Sub New(file As String)
            _file = file
        End Sub

        Public Overrides Function OnStartPage(document As PrintDocument, e As PrintPageEventArgs) As Graphics
            Dim pb = e.PageBounds
            _size = New SizeF(pb.Width * 0.72F, pb.Height * 0.72F)
            _bmp = New Bitmap(CInt(pb.Width * Dpi / 100), CInt(pb.Height * Dpi / 100))
            _g = Graphics.FromImage(_bmp)
            _g.Clear(Color.White)
            _g.ScaleTransform(Dpi / 100, Dpi / 100)
            Return _g
        End Function

        Public Overrides Sub OnEndPage(document As PrintDocument, e As PrintPageEventArgs)
            _g.Dispose()
            Using ms As New MemoryStream(), ep As New Imaging.EncoderParameters(1)
                ep.Param(0) = New Imaging.EncoderParameter(Imaging.Encoder.Quality, 90L)
                _bmp.Save(ms, Imaging.ImageCodecInfo.GetImageEncoders().First(Function(c) c.MimeType = "image/jpeg"), ep)
                _pages.Add(Tuple.Create(ms.ToArray(), _bmp.Width, _bmp.Height, _size))
            End Using
            _bmp.Dispose()
        End Sub

        Public Overrides Sub OnEndPrint(document As PrintDocument, e As PrintEventArgs)
            Dim dir = Path.GetDirectoryName(_file)
            If dir <> "" Then Directory.CreateDirectory(dir)
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Using fs As New FileStream(_file, FileMode.Create)
                Dim offsets As New List(Of Long)
                Dim put = Sub(t As String)
                              Dim b = System.Text.Encoding.ASCII.GetBytes(t)
                              fs.Write(b, 0, b.Length)
                          End Sub
                Dim obj = Sub(body As String)
                              offsets.Add(fs.Position)
                              put(offsets.Count & " 0 obj" & vbLf & body & vbLf & "endobj" & vbLf)
                          End Sub
                put("%PDF-1.4" & vbLf)
                obj("<< /Type /Catalog /Pages 2 0 R >>")
                obj("<< /Type /Pages /Count " & _pages.Count & " /Kids [" & String.Join(" ", Enumerable.Range(0, _pages.Count).Select(Function(i) (3 + i * 3) & " 0 R")) & "] >>")
                For i = 0 To _pages.Count - 1
                    Dim pg = _pages(i), n = 3 + i * 3
                    Dim w = pg.Item4.Width.ToString("0.##", inv), h = pg.Item4.Height.ToString("0.##", inv)
                    obj("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 " & w & " " & h & "] /Resources << /XObject << /Im0 " & (n + 1) & " 0 R >> >> /Contents " & (n + 2) & " 0 R >>")
                    offsets.Add(fs.Position)
                    put(offsets.Count & " 0 obj" & vbLf & "<< /Type /XObject /Subtype /Image /Width " & pg.Item2 & " /Height " & pg.Item3 & " /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode /Length " & pg.Item1.Length & " >>" & vbLf & "stream" & vbLf)
                    fs.Write(pg.Item1, 0, pg.Item1.Length)
                    put(vbLf & "endstream" & vbLf & "endobj" & vbLf)
                    Dim content = "q " & w & " 0 0 " & h & " 0 0 cm /Im0 Do Q"
                    obj("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream")
                Next
                Dim xref = fs.Position
                put("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets : put(o.ToString("0000000000") & " 00000 n " & vbLf) : Next
                put("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            End Using
        End Sub
    End Class
End Namespace
