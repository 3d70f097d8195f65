' Stands in for FarPoint Spread for Windows Forms: the FpSpread grid control (drawing, scrolling, selection, in-place
' editing, shapes and events). Written from the project's callers only.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.DrawingSpace

Namespace FarPoint.Win.Spread
    Partial Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _sheets As SheetViewCollection
        Private _activeIndex As Integer
        Private ReadOnly _vs As New VScrollBar, _hs As New HScrollBar
        Private _topRow, _leftCol As Integer
        Private _editor As Control, _editRow, _editCol As Integer, _editStartText As String
        Private _dragAnchor As Point = New Point(-1, -1), _dragging As Boolean
        Private _activeShape As RectangleShape
        Private _inLayout As Boolean, _layoutDirty As Boolean = True
        Private _view As SpreadView
        Private Const TabH As Integer = 20

        Public Event ActiveSheetChanged As EventHandler
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event Change As EventHandler(Of ChangeEventArgs)
        Public Event ComboCloseUp As EventHandler(Of EditorNotifyEventArgs)
        Public Event ComboSelChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event DialogKey As EventHandler(Of DialogKeyEventArgs)
        Public Event EditModeOn As EventHandler
        Public Event EditModeOff As EventHandler
        Public Event EditChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event SelectionChanged As EventHandler(Of SelectionChangedEventArgs)
        Public Event SheetTabClick As EventHandler(Of SheetTabClickEventArgs)
        Public Event ShapeActivated As EventHandler
        Public Event ShapeDeactivated As EventHandler
        Public Event TopChange As EventHandler(Of TopChangeEventArgs)
        Public Event LeftChange As EventHandler(Of LeftChangeEventArgs)

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            _sheets = New SheetViewCollection(Me)
            _view = New SpreadView(Me)
            BackColor = SystemColors.Control
            AddHandler _vs.Scroll, AddressOf VScrolled
            AddHandler _hs.Scroll, AddressOf HScrolled
            _vs.Visible = False : _hs.Visible = False
            Controls.Add(_vs) : Controls.Add(_hs)
        End Sub

#Region "Properties"
        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return _sheets
            End Get
        End Property

        Public Property ActiveSheetIndex As Integer
            Get
                Return If(_sheets.Count = 0, -1, Math.Min(_activeIndex, _sheets.Count - 1))
            End Get
            Set(v As Integer)
                If v < 0 OrElse v >= _sheets.Count OrElse v = _activeIndex Then Return
                EndEdit(True)
                _activeIndex = v : _topRow = 0 : _leftCol = 0
                SheetsChanged()
                RaiseEvent ActiveSheetChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property ActiveSheet As SheetView
            Get
                Return If(_sheets.Count = 0, Nothing, _sheets(ActiveSheetIndex))
            End Get
            Set(v As SheetView)
                Dim i = _sheets.IndexOf(v)
                If i >= 0 Then ActiveSheetIndex = i
            End Set
        End Property

        Public ReadOnly Property NamedStyles As New NamedStyleCollection
        Public Property BorderCollapse As BorderCollapse = BorderCollapse.Normal
        Public Property ButtonDrawMode As ButtonDrawModes = ButtonDrawModes.Always
        Public Property EditModeReplace As Boolean
        Public Property EditModePermanent As Boolean
        Public Property FocusRenderer As Object
        Public ReadOnly Property HorizontalScrollBar As New SpreadScrollBar
        Public ReadOnly Property VerticalScrollBar As New SpreadScrollBar
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property Skin As SpreadSkin
        Public Property TabStripInsertTab As Boolean = True
        Public Property TabStripPolicy As TabStripPolicy = TabStripPolicy.AsNeeded
        Public Property TabStripRatio As Double = 0.5
        Public Property BorderStyle As BorderStyle = BorderStyle.Fixed3D

        ''' <summary>
        ''' EditMode is read-only in this stub and only reports whether an editor is open; in
        ''' FarPoint Spread it can also be set, and setting it to True starts editing the active
        ''' cell.
        ''' </summary>
        Public ReadOnly Property EditMode As Boolean
            Get
                Return _editor IsNot Nothing
            End Get
        End Property

        Public Function GetRootWorkbook() As SpreadView
            Return _view
        End Function

        ''' <summary>
        ''' The body is empty and both viewport indices are ignored, because this stub keeps a
        ''' single viewport; in FarPoint Spread the call makes the given viewport the active one.
        ''' </summary>
        Public Sub SetActiveViewport(rowViewport As Integer, columnViewport As Integer, Optional x As Integer = 0)
        End Sub

        ''' <summary>The first row shown below the frozen rows.</summary>
        Public Function GetViewportTopRow(viewport As Integer) As Integer
            ' The viewport argument is ignored and the one shared top row is returned; FarPoint
            ' Spread keeps a separate top row for each viewport of a split view.
            Return If(ActiveSheet Is Nothing OrElse ActiveSheet.RowCount = 0, -1, _topRow)
        End Function

        Public Function GetViewportLeftColumn(viewport As Integer) As Integer
            Return If(ActiveSheet Is Nothing OrElse ActiveSheet.ColumnCount = 0, -1, _leftCol)
        End Function

        ''' <summary>
        ''' The viewport index is ignored and the single scroll position changes; in FarPoint Spread
        ''' only the named viewport scrolls.
        ''' </summary>
        Public Sub SetViewportTopRow(viewport As Integer, row As Integer)
            ScrollTo(row, _leftCol)
        End Sub

        Public Sub SetViewportLeftColumn(viewport As Integer, column As Integer)
            ScrollTo(_topRow, column)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            SheetsChanged()
        End Sub

        Friend ReadOnly Property Zoom As Single
            Get
                Return If(ActiveSheet Is Nothing OrElse ActiveSheet.ZoomFactor <= 0, 1.0F, ActiveSheet.ZoomFactor)
            End Get
        End Property

        Friend ReadOnly Property ActiveShape As RectangleShape
            Get
                Return _activeShape
            End Get
        End Property
#End Region

#Region "Change notifications from the model"
        Friend Sub SheetChanged(sheet As SheetView)
            If sheet Is ActiveSheet Then
                _layoutDirty = True
                Invalidate()
            End If
        End Sub

        Friend Sub SheetsChanged()
            If _activeIndex >= _sheets.Count Then _activeIndex = Math.Max(0, _sheets.Count - 1)
            _layoutDirty = True
            ShapesChanged()
            Invalidate()
        End Sub

        Friend Sub ShapesChanged()
            For Each s In Controls.OfType(Of RectangleShape)().ToList()
                If ActiveSheet Is Nothing OrElse Not ActiveSheet.Shapes.Contains(s) Then s.DetachFrom(Me)
            Next
            If ActiveSheet IsNot Nothing Then
                For Each s In ActiveSheet.Shapes : s.AttachTo(Me) : Next
            End If
            Invalidate()
        End Sub

        Friend Function ActiveSheetHas(s As RectangleShape) As Boolean
            Return ActiveSheet IsNot Nothing AndAlso ActiveSheet.Shapes.Contains(s)
        End Function

        Friend Function ShapeScreenRect(s As RectangleShape) As RectangleF
            If ActiveSheet Is Nothing Then Return RectangleF.Empty
            Dim geo = MakeGeometry()
            Dim z = geo.Zoom
            Dim sx = geo.ColLeft(Math.Min(_leftCol, geo.ColLeft.Length - 1)) - geo.ColLeft(Math.Min(geo.FrozenCols, geo.ColLeft.Length - 1))
            Dim sy = geo.RowTop(Math.Min(_topRow, geo.RowTop.Length - 1)) - geo.RowTop(Math.Min(geo.FrozenRows, geo.RowTop.Length - 1))
            Return New RectangleF(geo.OriginX + (s.Location.X - sx) * z, geo.OriginY + (s.Location.Y - sy) * z, s.Size.Width * z, s.Size.Height * z)
        End Function

        ''' <summary>The part of the client area where cells (and shapes) show.</summary>
        Friend Function CellArea() As RectangleF
            If ActiveSheet Is Nothing Then Return RectangleF.Empty
            Dim vr = ViewRect
            Return RectangleF.FromLTRB(HeaderWidth, HeaderHeight, vr.Width, vr.Height)
        End Function

        Friend Sub ActivateShape(s As RectangleShape)
            EndEdit(True)
            If _activeShape Is s Then Return
            DeactivateShape()
            _activeShape = s
            s.Invalidate()
            RaiseEvent ShapeActivated(Me, EventArgs.Empty)
        End Sub

        Friend Sub DeactivateShape()
            If _activeShape Is Nothing Then Return
            Dim s = _activeShape
            _activeShape = Nothing
            s.Invalidate()
            RaiseEvent ShapeDeactivated(Me, EventArgs.Empty)
        End Sub

        Friend Sub ShapeMoved(s As RectangleShape)
            RaiseEvent ShapeDeactivated(Me, EventArgs.Empty)
            Invalidate()
        End Sub
#End Region

#Region "Geometry"
        Private ReadOnly Property HeaderHeight As Single
            Get
                Dim sh = ActiveSheet
                If sh Is Nothing OrElse Not sh.ColumnHeader.Visible Then Return 0
                Dim h As Single = 0
                Dim hs = sh.ColumnHeader.HeaderSheet
                For r = 0 To hs.RowCount - 1
                    If hs.RowData(r).Visible Then h += hs.GetRowHeight(r)
                Next
                Return h * Zoom
            End Get
        End Property

        Private ReadOnly Property HeaderWidth As Single
            Get
                Dim sh = ActiveSheet
                If sh Is Nothing Then Return 0
                Return sh.RowHeader.TotalWidth * Zoom
            End Get
        End Property

        Private ReadOnly Property ShowTabs As Boolean
            Get
                Return TabStripPolicy = TabStripPolicy.Always OrElse (TabStripPolicy = TabStripPolicy.AsNeeded AndAlso _sheets.Count > 1)
            End Get
        End Property

        ''' <summary>The client area left for cells (without scroll bars and the tab strip).</summary>
        Private ReadOnly Property ViewRect As Rectangle
            Get
                Dim w = ClientSize.Width - If(_vs.Visible, _vs.Width, 0)
                Dim h = ClientSize.Height - If(_hs.Visible OrElse ShowTabs, Math.Max(_hs.Height, TabH), 0)
                Return New Rectangle(0, 0, Math.Max(0, w), Math.Max(0, h))
            End Get
        End Property

        Friend Function MakeGeometry() As SheetGeometry
            Dim sh = ActiveSheet
            Dim geo As New SheetGeometry(sh, Zoom)
            geo.OriginX = HeaderWidth : geo.OriginY = HeaderHeight
            geo.FrozenRows = Math.Min(sh.FrozenRowCount, sh.RowCount) : geo.FrozenCols = Math.Min(sh.FrozenColumnCount, sh.ColumnCount)
            _topRow = Math.Max(geo.FrozenRows, Math.Min(_topRow, Math.Max(0, sh.RowCount - 1)))
            _leftCol = Math.Max(geo.FrozenCols, Math.Min(_leftCol, Math.Max(0, sh.ColumnCount - 1)))
            geo.TopRow = _topRow : geo.LeftCol = _leftCol
            Return geo
        End Function

        ''' <summary>The smallest top row that still shows the last row.</summary>
        Private Function LastTop(geo As SheetGeometry, isRow As Boolean) As Integer
            Dim sh = geo.Sheet
            Dim vr = ViewRect
            Dim avail = If(isRow, vr.Height - geo.OriginY - (geo.RowTop(geo.FrozenRows)) * geo.Zoom, vr.Width - geo.OriginX - geo.ColLeft(geo.FrozenCols) * geo.Zoom)
            Dim n = If(isRow, sh.RowCount, sh.ColumnCount)
            Dim arr = If(isRow, geo.RowTop, geo.ColLeft)
            Dim f = If(isRow, geo.FrozenRows, geo.FrozenCols)
            Dim i = n
            While i > f AndAlso (arr(n) - arr(i - 1)) * geo.Zoom <= avail
                i -= 1
            End While
            Return Math.Max(f, Math.Min(i, n - 1))
        End Function

        Private Sub UpdateScrollBars()
            If _inLayout OrElse ActiveSheet Is Nothing Then Return
            _inLayout = True
            Try
                For pass = 1 To 2
                    Dim geo = MakeGeometry()
                    Dim lr = LastTop(geo, True), lc = LastTop(geo, False)
                    Dim needV = If(VerticalScrollBarPolicy = ScrollBarPolicy.Always, True, If(VerticalScrollBarPolicy = ScrollBarPolicy.Never, False, lr > geo.FrozenRows OrElse _topRow > geo.FrozenRows))
                    Dim needH = If(HorizontalScrollBarPolicy = ScrollBarPolicy.Always, True, If(HorizontalScrollBarPolicy = ScrollBarPolicy.Never, False, lc > geo.FrozenCols OrElse _leftCol > geo.FrozenCols))
                    _vs.Visible = needV : _hs.Visible = needH
                    Dim bottomH = If(needH OrElse ShowTabs, Math.Max(_hs.Height, TabH), 0)
                    _vs.SetBounds(ClientSize.Width - _vs.Width, 0, _vs.Width, Math.Max(0, ClientSize.Height - bottomH))
                    Dim tabW = If(ShowTabs, CInt(ClientSize.Width * If(needH, TabStripRatio, 1)), 0)
                    _hs.SetBounds(tabW, ClientSize.Height - _hs.Height, Math.Max(0, ClientSize.Width - tabW - If(needV, _vs.Width, 0)), _hs.Height)
                    _vs.Minimum = geo.FrozenRows : _vs.LargeChange = 5 : _vs.SmallChange = 1
                    _vs.Maximum = Math.Max(geo.FrozenRows, Math.Max(lr, _topRow)) + _vs.LargeChange - 1
                    _vs.Value = Math.Max(_vs.Minimum, Math.Min(_topRow, _vs.Maximum))
                    _hs.Minimum = geo.FrozenCols : _hs.LargeChange = 3 : _hs.SmallChange = 1
                    _hs.Maximum = Math.Max(geo.FrozenCols, Math.Max(lc, _leftCol)) + _hs.LargeChange - 1
                    _hs.Value = Math.Max(_hs.Minimum, Math.Min(_leftCol, _hs.Maximum))
                Next
                _layoutDirty = False
            Finally
                _inLayout = False
            End Try
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            _layoutDirty = True
            UpdateScrollBars()
            RelayoutChildren()
            Invalidate()
        End Sub

        Private Sub RelayoutChildren()
            For Each s In Controls.OfType(Of RectangleShape)() : s.Relayout() : Next
            If _editor IsNot Nothing Then PlaceEditor()
        End Sub

        Private Sub ScrollTo(top As Integer, left As Integer)
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return
            Dim geo = MakeGeometry()
            top = Math.Max(geo.FrozenRows, Math.Min(top, LastTop(geo, True)))
            left = Math.Max(geo.FrozenCols, Math.Min(left, LastTop(geo, False)))
            Dim ot = _topRow, ol = _leftCol
            _topRow = top : _leftCol = left
            If ot <> top OrElse ol <> left Then
                _layoutDirty = True
                UpdateScrollBars()
                RelayoutChildren()
                Invalidate()
                If ot <> top Then RaiseEvent TopChange(Me, New TopChangeEventArgs(ot, top))
                If ol <> left Then RaiseEvent LeftChange(Me, New LeftChangeEventArgs(ol, left))
            End If
        End Sub

        Private Sub VScrolled(sender As Object, e As ScrollEventArgs)
            If _inLayout Then Return
            ScrollTo(e.NewValue, _leftCol)
            If e.Type = ScrollEventType.SmallDecrement OrElse e.Type = ScrollEventType.SmallIncrement Then VerticalScrollBar.RaiseButtonClick(Me)
        End Sub

        Private Sub HScrolled(sender As Object, e As ScrollEventArgs)
            If _inLayout Then Return
            ScrollTo(_topRow, e.NewValue)
            If e.Type = ScrollEventType.SmallDecrement OrElse e.Type = ScrollEventType.SmallIncrement Then HorizontalScrollBar.RaiseButtonClick(Me)
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            EndEdit(True)
            ScrollTo(_topRow - Math.Sign(e.Delta) * 3, _leftCol)
        End Sub

        ''' <summary>Scrolls so that a cell is in view.</summary>
        Public Sub ShowCell(viewportRow As Integer, viewportColumn As Integer, row As Integer, column As Integer, Optional vpos As Integer = 0, Optional hpos As Integer = 0)
            ' Both viewport indices and vpos and hpos are ignored, so the cell is scrolled only as
            ' far as needed to bring it into view; FarPoint Spread places it by the given vertical
            ' and horizontal positions.
            EnsureVisible(row, column)
        End Sub

        Private Sub EnsureVisible(r As Integer, c As Integer)
            Dim geo = MakeGeometry()
            Dim vr = ViewRect
            Dim t = _topRow, l = _leftCol
            If r >= geo.FrozenRows Then
                If r < t Then t = r
                While t < r AndAlso geo.Y(r + 1) > vr.Height
                    t += 1 : geo.TopRow = t
                End While
            End If
            If c >= geo.FrozenCols Then
                If c < l Then l = c
                While l < c AndAlso geo.X(c + 1) > vr.Width
                    l += 1 : geo.LeftCol = l
                End While
            End If
            ScrollTo(t, l)
        End Sub
#End Region

#Region "Painting"
        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If _layoutDirty Then UpdateScrollBars()
            ' A shape shared with an off-screen spread (printing) comes back to this one.
            If ActiveSheet IsNot Nothing AndAlso ActiveSheet.Shapes.Any(Function(s) s.AttachedSpread IsNot Me AndAlso (s.AttachedSpread Is Nothing OrElse s.AttachedSpread.Parent Is Nothing)) Then
                BeginInvoke(New Action(AddressOf ShapesChanged))
            End If
            PaintSheet(e.Graphics, e.ClipRectangle, True)
            MyBase.OnPaint(e)
        End Sub

        ''' <summary>Draws headers, cells, selection and sheet tabs.</summary>
        Friend Sub PaintSheet(g As Graphics, clip As Rectangle, full As Boolean)
            Dim sh = ActiveSheet
            Dim vr = ViewRect
            Using b As New SolidBrush(If(sh Is Nothing, BackColor, sh.GrayAreaBackColor)) : g.FillRectangle(b, ClientRectangle) : End Using
            If sh Is Nothing Then Return
            Dim geo = MakeGeometry()
            Dim st = g.Save()
            g.SetClip(New RectangleF(geo.OriginX, geo.OriginY, vr.Width - geo.OriginX, vr.Height - geo.OriginY), Drawing2D.CombineMode.Intersect)
            If sh.RowCount > 0 AndAlso sh.ColumnCount > 0 Then
                Dim lastR = LastVisible(geo, True, vr.Height), lastC = LastVisible(geo, False, vr.Width)
                Dim fy = geo.OriginY + geo.RowTop(geo.FrozenRows) * geo.Zoom, fx = geo.OriginX + geo.ColLeft(geo.FrozenCols) * geo.Zoom
                ' Scrolling part, then the frozen rows and columns over it.
                Dim s2 = g.Save()
                g.SetClip(RectangleF.FromLTRB(fx, fy, vr.Width, vr.Height), Drawing2D.CombineMode.Intersect)
                If _topRow <= lastR AndAlso _leftCol <= lastC Then SheetPainter.PaintCells(g, geo, _topRow, lastR, _leftCol, lastC, True, True, sh.ActiveRowIndex, sh.ActiveColumnIndex)
                g.Restore(s2)
                If geo.FrozenRows > 0 Then SheetPainter.PaintCells(g, geo, 0, geo.FrozenRows - 1, _leftCol, lastC, True, True, -1, -1)
                If geo.FrozenCols > 0 Then SheetPainter.PaintCells(g, geo, _topRow, lastR, 0, geo.FrozenCols - 1, True, True, -1, -1)
                If geo.FrozenRows > 0 AndAlso geo.FrozenCols > 0 Then SheetPainter.PaintCells(g, geo, 0, geo.FrozenRows - 1, 0, geo.FrozenCols - 1, True, True, -1, -1)
                If full Then PaintSelection(g, geo)
            End If
            g.Restore(st)
            PaintHeaders(g, geo, vr)
            If ShowTabs Then PaintTabs(g)
        End Sub

        Private Function LastVisible(geo As SheetGeometry, isRow As Boolean, limit As Integer) As Integer
            Dim n = If(isRow, geo.Sheet.RowCount, geo.Sheet.ColumnCount)
            Dim i = If(isRow, _topRow, _leftCol)
            While i < n - 1 AndAlso If(isRow, geo.Y(i + 1), geo.X(i + 1)) < limit
                i += 1
            End While
            Return Math.Min(i, n - 1)
        End Function

        Private Sub PaintSelection(g As Graphics, geo As SheetGeometry)
            Dim sh = geo.Sheet
            Using b As New SolidBrush(Color.FromArgb(60, 51, 153, 255))
                For Each s In sh.Selections
                    Dim r0 = If(s.Row < 0, 0, s.Row), c0 = If(s.Column < 0, 0, s.Column)
                    Dim r1 = If(s.Row < 0, sh.RowCount, s.Row + s.RowCount), c1 = If(s.Column < 0, sh.ColumnCount, s.Column + s.ColumnCount)
                    If s.RowCount = 1 AndAlso s.ColumnCount = 1 AndAlso Not sh.RowSelect Then Continue For
                    Dim rc = RectangleF.FromLTRB(geo.X(c0), geo.Y(r0), geo.X(c1), geo.Y(r1))
                    g.FillRectangle(b, rc)
                Next
            End Using
            Dim ar = sh.ActiveRowIndex, ac = sh.ActiveColumnIndex
            If ar >= 0 AndAlso ac >= 0 AndAlso ar < sh.RowCount AndAlso ac < sh.ColumnCount AndAlso Focused OrElse (ar >= 0 AndAlso ac >= 0 AndAlso ar < sh.RowCount AndAlso ac < sh.ColumnCount AndAlso sh.OperationMode = OperationMode.Normal) Then
                Dim span = sh.SpanAt(ar, ac)
                Dim rc = If(span Is Nothing, geo.CellRect(ar, ac), geo.CellRect(span.Row, span.Column, span.RowCount, span.ColumnCount))
                If sh.RowSelect Then rc = RectangleF.FromLTRB(geo.X(0), geo.Y(ar), geo.X(sh.ColumnCount), geo.Y(ar + 1))
                Using p As New Pen(Color.FromArgb(33, 115, 70), 2)
                    g.DrawRectangle(p, rc.X + 1, rc.Y + 1, rc.Width - 2, rc.Height - 2)
                End Using
            End If
        End Sub

        Private Sub PaintHeaders(g As Graphics, geo As SheetGeometry, vr As Rectangle)
            Dim sh = geo.Sheet
            Dim z = geo.Zoom
            Dim hb = If(sh.ColumnHeader.DefaultStyle.BackColor.IsEmpty, Color.FromArgb(240, 240, 240), sh.ColumnHeader.DefaultStyle.BackColor)
            Dim font = SheetPainter.ScaledFont(sh.EffFont(-1, -1), z)
            Using back As New SolidBrush(hb), sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                If sh.ColumnHeader.Visible AndAlso geo.OriginY > 0 Then
                    Dim st = g.Save()
                    g.SetClip(New RectangleF(geo.OriginX, 0, vr.Width - geo.OriginX, geo.OriginY), Drawing2D.CombineMode.Intersect)
                    Dim hs = sh.ColumnHeader.HeaderSheet
                    Dim lastC = LastVisible(geo, False, vr.Width)
                    For c = 0 To lastC
                        If c >= geo.FrozenCols AndAlso c < _leftCol Then Continue For
                        If Not sh.ColList(c).Visible Then Continue For
                        Dim x0 = geo.X(c), w = geo.X(c + 1) - x0
                        Dim y0 As Single = 0
                        For hr = 0 To hs.RowCount - 1
                            If Not hs.RowData(hr).Visible Then Continue For
                            Dim h = hs.GetRowHeight(hr) * z
                            Dim rc As New RectangleF(x0, y0, w, h)
                            g.FillRectangle(back, rc)
                            g.DrawRectangle(Pens.Silver, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                            Dim t = If(hr = hs.RowCount - 1 AndAlso hs.GetText(hr, c) = "", sh.ColumnHeaderText(c), hs.GetText(hr, c))
                            g.DrawString(t, font, Brushes.Black, rc, sf)
                            y0 += h
                        Next
                    Next
                    g.Restore(st)
                End If
                If sh.RowHeader.Visible AndAlso geo.OriginX > 0 Then
                    Dim st = g.Save()
                    g.SetClip(New RectangleF(0, geo.OriginY, geo.OriginX, vr.Height - geo.OriginY), Drawing2D.CombineMode.Intersect)
                    Dim lastR = LastVisible(geo, True, vr.Height)
                    For r = 0 To lastR
                        If r >= geo.FrozenRows AndAlso r < _topRow Then Continue For
                        If Not sh.RowList(r).Visible Then Continue For
                        Dim rc = RectangleF.FromLTRB(0, geo.Y(r), geo.OriginX, geo.Y(r + 1))
                        g.FillRectangle(back, rc)
                        g.DrawRectangle(Pens.Silver, rc.X, rc.Y, rc.Width - 1, rc.Height - 1)
                        Dim lbl = sh.RowList(r).Label
                        Dim t = If(Not String.IsNullOrEmpty(lbl), lbl, If(sh.RowHeader.AutoText = HeaderAutoText.Blank, "", CStr(r + 1)))
                        g.DrawString(t, font, Brushes.Black, rc, sf)
                    Next
                    g.Restore(st)
                End If
                If geo.OriginX > 0 AndAlso geo.OriginY > 0 Then
                    g.FillRectangle(back, 0, 0, geo.OriginX, geo.OriginY)
                    g.DrawRectangle(Pens.Silver, 0, 0, geo.OriginX - 1, geo.OriginY - 1)
                End If
            End Using
        End Sub

        Private Function TabRects() As List(Of RectangleF)
            Dim l As New List(Of RectangleF)
            Dim x As Single = 2
            Using g = CreateGraphics()
                For i = 0 To _sheets.Count - 1
                    Dim w = g.MeasureString(_sheets(i).SheetName, Font).Width + 16
                    l.Add(New RectangleF(x, ClientSize.Height - TabH, w, TabH - 1))
                    x += w
                Next
            End Using
            Return l
        End Function

        Private Sub PaintTabs(g As Graphics)
            ' Only one tab per sheet is drawn here, whatever TabStripInsertTab says; in FarPoint
            ' Spread that property adds an extra tab for inserting a new sheet.
            Dim y = ClientSize.Height - TabH
            g.FillRectangle(SystemBrushes.Control, 0, y, If(_hs.Visible, _hs.Left, ClientSize.Width), TabH)
            Dim rs = TabRects()
            Using sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                For i = 0 To rs.Count - 1
                    Dim r = rs(i)
                    g.FillRectangle(If(i = ActiveSheetIndex, Brushes.White, SystemBrushes.ControlLight), r)
                    g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width, r.Height)
                    g.DrawString(_sheets(i).SheetName, Font, Brushes.Black, r, sf)
                Next
            End Using
        End Sub
#End Region
    End Class
End Namespace
