' Stands in for FarPoint Spread for Windows Forms: draws a sheet's cells (backgrounds, grid, text, check boxes, images,
' borders incl. diagonals, spans) for the screen and for print. Written from the project's callers only.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread
    ''' <summary>Where rows and columns of a sheet land on a drawing surface.</summary>
    Friend Class SheetGeometry
        Public Sheet As SheetView
        Public Zoom As Single = 1
        Public OriginX, OriginY As Single
        Public TopRow, LeftCol, FrozenRows, FrozenCols As Integer
        Public RowTop(), ColLeft() As Single

        Public Sub New(sheet As SheetView, zoom As Single)
            Me.Sheet = sheet : Me.Zoom = zoom
            ReDim RowTop(sheet.RowCount) : ReDim ColLeft(sheet.ColumnCount)
            For r = 0 To sheet.RowCount - 1
                RowTop(r + 1) = RowTop(r) + If(sheet.RowList(r).Visible, sheet.GetRowHeight(r), 0)
            Next
            For c = 0 To sheet.ColumnCount - 1
                ColLeft(c + 1) = ColLeft(c) + If(sheet.ColList(c).Visible, sheet.GetColumnWidth(c), 0)
            Next
        End Sub

        Public Function Y(r As Integer) As Single
            r = Math.Max(0, Math.Min(r, RowTop.Length - 1))
            If r < FrozenRows Then Return OriginY + RowTop(r) * Zoom
            Return OriginY + (RowTop(FrozenRows) + RowTop(r) - RowTop(Math.Min(TopRow, RowTop.Length - 1))) * Zoom
        End Function

        Public Function X(c As Integer) As Single
            c = Math.Max(0, Math.Min(c, ColLeft.Length - 1))
            If c < FrozenCols Then Return OriginX + ColLeft(c) * Zoom
            Return OriginX + (ColLeft(FrozenCols) + ColLeft(c) - ColLeft(Math.Min(LeftCol, ColLeft.Length - 1))) * Zoom
        End Function

        ''' <summary>The rectangle of a cell or, for a span's anchor, of the whole span.</summary>
        Public Function CellRect(r As Integer, c As Integer, Optional rc As Integer = 1, Optional cc As Integer = 1) As RectangleF
            Dim x0 = X(c), y0 = Y(r)
            Dim w = (ColLeft(Math.Min(c + cc, ColLeft.Length - 1)) - ColLeft(c)) * Zoom
            Dim h = (RowTop(Math.Min(r + rc, RowTop.Length - 1)) - RowTop(r)) * Zoom
            Return New RectangleF(x0, y0, w, h)
        End Function

        ''' <summary>Row at a y position (-1 outside), within [from, to).</summary>
        Public Function RowAt(py As Single) As Integer
            For r = 0 To Sheet.RowCount - 1
                If r >= FrozenRows AndAlso r < TopRow Then Continue For
                Dim h = (RowTop(r + 1) - RowTop(r)) * Zoom
                If h <= 0 Then Continue For
                Dim y0 = Y(r)
                If py >= y0 AndAlso py < y0 + h Then Return r
                If y0 > py Then Exit For
            Next
            Return -1
        End Function

        Public Function ColAt(px As Single) As Integer
            For c = 0 To Sheet.ColumnCount - 1
                If c >= FrozenCols AndAlso c < LeftCol Then Continue For
                Dim w = (ColLeft(c + 1) - ColLeft(c)) * Zoom
                If w <= 0 Then Continue For
                Dim x0 = X(c)
                If px >= x0 AndAlso px < x0 + w Then Return c
                If x0 > px Then Exit For
            Next
            Return -1
        End Function
    End Class

    Friend Module SheetPainter
        Private ReadOnly FontCache As New Dictionary(Of String, Font)
        Friend PrintMode As Boolean

        Friend Function ScaledFont(f As Font, z As Single) As Font
            If Math.Abs(z - 1) < 0.001 Then Return f
            Dim k = f.Name & "|" & f.Size & "|" & CInt(f.Style) & "|" & z
            Dim r As Font = Nothing
            If Not FontCache.TryGetValue(k, r) Then
                r = New Font(f.FontFamily, Math.Max(1, f.Size * z), f.Style, f.Unit, f.GdiCharSet)
                FontCache(k) = r
            End If
            Return r
        End Function

        ''' <summary>Draws the cells of rows r0..r1 and columns c0..c1 (and spans reaching into them).</summary>
        Friend Sub PaintCells(g As Graphics, geo As SheetGeometry, r0 As Integer, r1 As Integer, c0 As Integer, c1 As Integer,
                              showGrid As Boolean, showColor As Boolean, activeRow As Integer, activeCol As Integer)
            Dim sh = geo.Sheet
            Dim items As New List(Of Tuple(Of Integer, Integer, Integer, Integer))
            Dim spanDone As New HashSet(Of Model.CellRange)
            For r = r0 To r1
                If Not sh.RowList(r).Visible Then Continue For
                For c = c0 To c1
                    If Not sh.ColList(c).Visible Then Continue For
                    Dim s = sh.SpanAt(r, c)
                    If s IsNot Nothing Then
                        If spanDone.Add(s) Then items.Add(Tuple.Create(s.Row, s.Column, s.RowCount, s.ColumnCount))
                    Else
                        items.Add(Tuple.Create(r, c, 1, 1))
                    End If
                Next
            Next
            ' Backgrounds and grid lines.
            Dim hg = If(showGrid AndAlso sh.HorizontalGridLine IsNot Nothing AndAlso sh.HorizontalGridLine.Type <> GridLineType.None, sh.HorizontalGridLine.Color, Color.Empty)
            ' Any grid line type other than None is drawn here as one flat line in the line's
            ' colour, so Raised and Lowered look the same as Flat, unlike Spread, which shades
            ' them to look raised or sunken.
            Dim vg = If(showGrid AndAlso sh.VerticalGridLine IsNot Nothing AndAlso sh.VerticalGridLine.Type <> GridLineType.None, sh.VerticalGridLine.Color, Color.Empty)
            For Each it In items
                Dim rc = geo.CellRect(it.Item1, it.Item2, it.Item3, it.Item4)
                If rc.Width <= 0 OrElse rc.Height <= 0 Then Continue For
                Dim bc = sh.EffColor(it.Item1, it.Item2, False)
                If bc.IsEmpty OrElse Not showColor Then bc = Color.White
                Using b As New SolidBrush(bc) : g.FillRectangle(b, rc) : End Using
                If Not hg.IsEmpty AndAlso hg.A > 0 Then
                    Using p As New Pen(hg) : g.DrawLine(p, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1) : End Using
                End If
                If Not vg.IsEmpty AndAlso vg.A > 0 Then
                    Using p As New Pen(vg) : g.DrawLine(p, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1) : End Using
                End If
            Next
            For Each it In items
                Dim rc = geo.CellRect(it.Item1, it.Item2, it.Item3, it.Item4)
                If rc.Width <= 0 OrElse rc.Height <= 0 Then Continue For
                DrawContent(g, sh, it.Item1, it.Item2, rc, geo.Zoom, showColor, it.Item1 = activeRow AndAlso it.Item2 = activeCol)
            Next
            For Each it In items
                Dim b = SpanBorder(sh, it.Item1, it.Item2, it.Item3, it.Item4)
                If b Is Nothing Then Continue For
                DrawBorder(g, b, geo.CellRect(it.Item1, it.Item2, it.Item3, it.Item4), geo.Zoom, showColor)
            Next
        End Sub

        ''' <summary>The border of a cell or span: each side of a span is the side of the cells along that edge (a border set
        ''' over a range gives every cell its own sides), else the anchor's side; the diagonal is the anchor's.</summary>
        Private Function SpanBorder(sh As SheetView, r As Integer, c As Integer, rc As Integer, cc As Integer) As FarPoint.Win.ComplexBorder
            Dim a = sh.GetData(r, c, False)?.Border
            If rc <= 1 AndAlso cc <= 1 Then Return a
            Dim side = Function(pick As Func(Of FarPoint.Win.ComplexBorder, FarPoint.Win.ComplexBorderSide), cells As IEnumerable(Of Point)) As FarPoint.Win.ComplexBorderSide
                           For Each p In cells
                               Dim s = sh.GetData(p.Y, p.X, False)?.Border
                               If s IsNot Nothing AndAlso pick(s) IsNot Nothing AndAlso Not pick(s).IsEmpty Then Return pick(s)
                           Next
                           Return If(a Is Nothing, Nothing, pick(a))
                       End Function
            Dim rows = Enumerable.Range(r, rc), cols = Enumerable.Range(c, cc)
            Dim l = side(Function(x) x.Left, rows.Select(Function(i) New Point(c, i)))
            Dim t = side(Function(x) x.Top, cols.Select(Function(i) New Point(i, r)))
            Dim rt = side(Function(x) x.Right, rows.Select(Function(i) New Point(c + cc - 1, i)))
            Dim bt = side(Function(x) x.Bottom, cols.Select(Function(i) New Point(i, r + rc - 1)))
            If l Is Nothing AndAlso t Is Nothing AndAlso rt Is Nothing AndAlso bt Is Nothing AndAlso a Is Nothing Then Return Nothing
            Return New FarPoint.Win.ComplexBorder(l, t, rt, bt, a?.DiagonalLine, If(a Is Nothing, False, a.DiagonalUp), If(a Is Nothing, False, a.DiagonalDown))
        End Function

        Private Function AlignH(h As CellHorizontalAlignment, v As Object) As StringAlignment
            Select Case h
                Case CellHorizontalAlignment.Center : Return StringAlignment.Center
                Case CellHorizontalAlignment.Right : Return StringAlignment.Far
                Case CellHorizontalAlignment.Left : Return StringAlignment.Near
                Case Else
                    Return If(v IsNot Nothing AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is Boolean AndAlso IsNumeric(v), StringAlignment.Far, StringAlignment.Near)
            End Select
        End Function

        Private Function AlignV(v As CellVerticalAlignment) As StringAlignment
            Select Case v
                Case CellVerticalAlignment.Top : Return StringAlignment.Near
                Case CellVerticalAlignment.Bottom : Return StringAlignment.Far
                Case Else : Return StringAlignment.Center
            End Select
        End Function

        ''' <summary>Draws a cell's content (text, check box, image, button...) inside its rectangle.</summary>
        Friend Sub DrawContent(g As Graphics, sh As SheetView, r As Integer, c As Integer, rc As RectangleF, z As Single, showColor As Boolean, isActive As Boolean)
            Dim t = sh.EffType(r, c)
            Dim v = sh.GetValue(r, c)
            Dim font = ScaledFont(sh.EffFont(r, c), z)
            Dim fc = sh.EffColor(r, c, True)
            If fc.IsEmpty Then fc = Color.Black
            If Not showColor AndAlso fc <> Color.White Then fc = Color.Black
            Dim st = g.Save()
            g.SetClip(rc, CombineMode.Intersect)
            Dim inner = RectangleF.Inflate(rc, -2 * z, -1 * z)
            Using sf As New StringFormat(), br As New SolidBrush(fc)
                sf.Alignment = AlignH(sh.EffHAlign(r, c), v)
                sf.LineAlignment = AlignV(sh.EffVAlign(r, c))
                sf.Trimming = StringTrimming.None
                Select Case True
                    Case TypeOf t Is CheckBoxCellType
                        DrawCheck(g, CType(t, CheckBoxCellType), Equals(v, True), inner, font, br, sf, z)
                    Case TypeOf t Is ImageCellType
                        If TypeOf v Is Image Then FarPoint.Win.Picture.DrawImage(g, CType(v, Image), rc, CType(t, ImageCellType).Style)
                    Case TypeOf t Is ButtonCellType
                        Dim bt = CType(t, ButtonCellType)
                        System.Windows.Forms.ControlPaint.DrawButton(g, Rectangle.Round(RectangleF.Inflate(rc, -1, -1)), System.Windows.Forms.ButtonState.Normal)
                        sf.Alignment = StringAlignment.Center : sf.LineAlignment = StringAlignment.Center
                        g.DrawString(If(bt.Text <> "", bt.Text, sh.GetText(r, c)), font, Brushes.Black, rc, sf)
                    Case TypeOf t Is MultiOptionCellType
                        DrawOptions(g, CType(t, MultiOptionCellType), v, inner, font, br, z)
                    Case Else
                        Dim tt = TryCast(t, TextCellType)
                        If tt?.BackgroundImage?.Image IsNot Nothing Then tt.BackgroundImage.Draw(g, rc)
                        Dim text = sh.GetText(r, c)
                        If TypeOf v Is Image AndAlso t Is Nothing Then FarPoint.Win.Picture.DrawImage(g, CType(v, Image), rc, FarPoint.Win.RenderStyle.Stretch)
                        ' The drop-down arrow is drawn only on the active cell, and never while
                        ' printing, whatever ButtonDrawMode is set to; in Spread, Always shows
                        ' combo buttons on every combo cell.
                        If TypeOf t Is ComboBoxCellType AndAlso isActive AndAlso Not PrintMode Then
                            Dim ar As New RectangleF(rc.Right - 16 * z, rc.Top, 16 * z, rc.Height)
                            System.Windows.Forms.ControlPaint.DrawComboButton(g, Rectangle.Round(ar), System.Windows.Forms.ButtonState.Normal)
                            inner.Width -= 16 * z
                        End If
                        If text <> "" Then
                            Dim wrap = tt IsNot Nothing AndAlso (tt.WordWrap OrElse tt.Multiline)
                            If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                            Dim f = font
                            If tt IsNot Nothing AndAlso tt.ShrinkToFit Then
                                Dim sz = g.MeasureString(text, f, If(wrap, CInt(Math.Max(1, inner.Width)), 100000))
                                Dim k = 0
                                While (sz.Width > inner.Width + 1 OrElse (wrap AndAlso sz.Height > inner.Height + 1)) AndAlso f.Size > 4 AndAlso k < 40
                                    f = New Font(f.FontFamily, f.Size * 0.92F, f.Style, f.Unit, f.GdiCharSet)
                                    sz = g.MeasureString(text, f, If(wrap, CInt(Math.Max(1, inner.Width)), 100000))
                                    k += 1
                                End While
                            End If
                            If Not wrap AndAlso text.Contains(vbLf) Then text = text.Replace(vbCrLf, " ").Replace(vbLf, " ")
                            g.DrawString(text, f, br, inner, sf)
                        End If
                End Select
            End Using
            Dim d = sh.GetData(r, c, False)
            ' The note mark is a fixed six-pixel red triangle that keeps its size when zoomed and
            ' ignores the style's NoteIndicatorColor, whereas Spread draws the indicator in that
            ' colour.
            If d?.Note IsNot Nothing AndAlso d.Note <> "" AndAlso Not PrintMode Then
                g.FillPolygon(Brushes.Red, {New PointF(rc.Right - 6, rc.Top), New PointF(rc.Right, rc.Top), New PointF(rc.Right, rc.Top + 6)})
            End If
            g.Restore(st)
        End Sub

        Private Sub DrawCheck(g As Graphics, ct As CheckBoxCellType, checked As Boolean, rc As RectangleF, font As Font, br As Brush, sf As StringFormat, z As Single)
            Dim img = If(checked, ct.Picture.True, ct.Picture.False)
            Dim bw = If(img IsNot Nothing, Math.Min(rc.Height, img.Width * z), 13 * z)
            Dim bh = If(img IsNot Nothing, Math.Min(rc.Height, img.Height * z), 13 * z)
            Dim capSize = If(ct.Caption <> "", g.MeasureString(ct.Caption, font), SizeF.Empty)
            Dim boxX, boxY As Single, capRect As RectangleF
            Dim totalW = bw + If(ct.Caption <> "", capSize.Width + 2, 0)
            Select Case ct.TextAlign
                Case FarPoint.Win.ButtonTextAlign.TextLeftPictureRight
                    Dim x0 = rc.Left + (rc.Width - totalW) / 2
                    capRect = New RectangleF(x0, rc.Top, capSize.Width + 2, rc.Height)
                    boxX = x0 + capSize.Width + 2 : boxY = rc.Top + (rc.Height - bh) / 2
                Case FarPoint.Win.ButtonTextAlign.TextTopPictureBottom
                    boxX = rc.Left + (rc.Width - bw) / 2 : boxY = rc.Bottom - bh
                    capRect = New RectangleF(rc.Left, rc.Top, rc.Width, rc.Height - bh)
                Case FarPoint.Win.ButtonTextAlign.TextBottomPictureTop
                    boxX = rc.Left + (rc.Width - bw) / 2 : boxY = rc.Top
                    capRect = New RectangleF(rc.Left, rc.Top + bh, rc.Width, rc.Height - bh)
                Case Else
                    Dim x0 = rc.Left + (rc.Width - totalW) / 2
                    boxX = x0 : boxY = rc.Top + (rc.Height - bh) / 2
                    capRect = New RectangleF(x0 + bw + 2, rc.Top, capSize.Width + 2, rc.Height)
            End Select
            If img IsNot Nothing Then
                g.DrawImage(img, boxX, boxY, bw, bh)
            Else
                g.FillRectangle(Brushes.White, boxX, boxY, bw, bh)
                Using p As New Pen(Color.DimGray, Math.Max(1, z))
                    g.DrawRectangle(p, boxX, boxY, bw, bh)
                    If checked Then
                        p.Width = 2 * z : p.Color = Color.Black
                        g.DrawLines(p, {New PointF(boxX + bw * 0.2F, boxY + bh * 0.5F), New PointF(boxX + bw * 0.42F, boxY + bh * 0.75F), New PointF(boxX + bw * 0.8F, boxY + bh * 0.25F)})
                    End If
                End Using
            End If
            If ct.Caption <> "" Then
                Using f2 As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap}
                    g.DrawString(ct.Caption, font, br, capRect, f2)
                End Using
            End If
        End Sub

        Private Sub DrawOptions(g As Graphics, mt As MultiOptionCellType, v As Object, rc As RectangleF, font As Font, br As Brush, z As Single)
            Dim items = If(mt.Items, New String() {})
            If items.Length = 0 Then Return
            Dim sel = If(v Is Nothing, -1, CInt(mt.NormalizeValue(v)))
            Dim horiz = mt.Orientation = FarPoint.Win.RadioOrientation.Horizontal
            Dim stepW = If(horiz, rc.Width / items.Length, rc.Width), stepH = If(horiz, rc.Height, rc.Height / items.Length)
            For i = 0 To items.Length - 1
                Dim x0 = rc.Left + If(horiz, i * stepW, 0), y0 = rc.Top + If(horiz, 0, i * stepH)
                Dim d = 11 * z, cy = y0 + (stepH - d) / 2
                g.DrawEllipse(Pens.DimGray, x0, cy, d, d)
                If i = sel Then g.FillEllipse(Brushes.Black, x0 + 3 * z, cy + 3 * z, d - 6 * z, d - 6 * z)
                Using sf As New StringFormat With {.LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap}
                    g.DrawString(items(i), font, br, New RectangleF(x0 + d + 2, y0, stepW - d - 2, stepH), sf)
                End Using
            Next
        End Sub

        Friend Sub DrawBorder(g As Graphics, b As FarPoint.Win.ComplexBorder, rc As RectangleF, z As Single, showColor As Boolean)
            Dim x0 = rc.Left, y0 = rc.Top, x1 = rc.Right - 1, y1 = rc.Bottom - 1
            DrawSide(g, b.Left, x0, y0, x0, y1, z, showColor, True)
            DrawSide(g, b.Top, x0, y0, x1, y0, z, showColor, False)
            DrawSide(g, b.Right, x1, y0, x1, y1, z, showColor, True)
            DrawSide(g, b.Bottom, x0, y1, x1, y1, z, showColor, False)
            If b.DiagonalLine IsNot Nothing Then
                If b.DiagonalDown Then DrawSide(g, b.DiagonalLine, x0, y0, x1, y1, z, showColor, False)
                If b.DiagonalUp Then DrawSide(g, b.DiagonalLine, x0, y1, x1, y0, z, showColor, False)
            End If
        End Sub

        Private Sub DrawSide(g As Graphics, s As FarPoint.Win.ComplexBorderSide, xa As Single, ya As Single, xb As Single, yb As Single, z As Single, showColor As Boolean, vertical As Boolean)
            If s Is Nothing OrElse s.IsEmpty Then Return
            Using p = s.CreatePen(Math.Max(1, z))
                If Not showColor AndAlso p.Color <> Color.White Then p.Color = Color.Black
                If s.Style = FarPoint.Win.ComplexBorderSideStyle.DoubleLine Then
                    Dim o = 1.5F * Math.Max(1, z)
                    If vertical Then
                        g.DrawLine(p, xa - o, ya, xb - o, yb) : g.DrawLine(p, xa + o, ya, xb + o, yb)
                    Else
                        g.DrawLine(p, xa, ya - o, xb, yb - o) : g.DrawLine(p, xa, ya + o, xb, yb + o)
                    End If
                Else
                    g.DrawLine(p, xa, ya, xb, yb)
                End If
            End Using
        End Sub
    End Module
End Namespace
