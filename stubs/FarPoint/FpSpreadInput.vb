' Stands in for FarPoint Spread for Windows Forms: FpSpread mouse, keyboard and in-place editing, raising the events
' the program handles. Written from the project's callers only.
Imports System.Drawing
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Partial Public Class FpSpread
        Private Enum HitArea
            None
            Cell
            ColumnHeader
            RowHeader
            Corner
        End Enum

        Private Function HitTest(p As Point, ByRef row As Integer, ByRef col As Integer) As HitArea
            row = -1 : col = -1
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return HitArea.None
            Dim vr = ViewRect
            If Not vr.Contains(p) Then Return HitArea.None
            Dim geo = MakeGeometry()
            Dim inHeadY = p.Y < geo.OriginY, inHeadX = p.X < geo.OriginX
            If inHeadY AndAlso inHeadX Then Return HitArea.Corner
            If Not inHeadX Then col = geo.ColAt(p.X)
            If Not inHeadY Then row = geo.RowAt(p.Y)
            If inHeadY Then Return If(col >= 0, HitArea.ColumnHeader, HitArea.None)
            If inHeadX Then Return If(row >= 0, HitArea.RowHeader, HitArea.None)
            If row < 0 OrElse col < 0 Then Return HitArea.None
            Dim s = sh.SpanAt(row, col)
            If s IsNot Nothing Then row = s.Row : col = s.Column
            Return HitArea.Cell
        End Function

        Private _resizeCol As Integer = -1, _resizeStartX As Integer, _resizeStartW As Single

        ''' <summary>The column whose right edge in the column header is under the point, or -1.</summary>
        Private Function ColumnEdgeAt(p As Point) As Integer
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse Not sh.ColumnHeader.Visible Then Return -1
            Dim geo = MakeGeometry()
            If p.Y >= geo.OriginY OrElse p.X < geo.OriginX Then Return -1
            For c = 0 To sh.ColumnCount - 1
                If c >= geo.FrozenCols AndAlso c < _leftCol Then Continue For
                If Not sh.ColList(c).Visible Then Continue For
                Dim x = geo.X(c + 1)
                If Math.Abs(p.X - x) <= 3 Then Return If(sh.ColList(c).Resizable, c, -1)
                If x > p.X + 3 Then Exit For
            Next
            Return -1
        End Function

        Private Function CanEditText(r As Integer, c As Integer) As Boolean
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse r < 0 OrElse c < 0 OrElse r >= sh.RowCount OrElse c >= sh.ColumnCount Then Return False
            If sh.Protect AndAlso sh.EffLocked(r, c) Then Return False
            If sh.OperationMode <> OperationMode.Normal AndAlso sh.OperationMode <> OperationMode.RowMode Then Return False
            Dim t = TryCast(sh.EffType(r, c), BaseCellType)
            Return t Is Nothing OrElse t.HasTextEditor
        End Function

        Private Function CanClick(r As Integer, c As Integer) As Boolean
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse r < 0 OrElse c < 0 Then Return False
            If sh.Protect AndAlso sh.EffLocked(r, c) Then Return False
            Return sh.OperationMode <> OperationMode.ReadOnly
        End Function

        Private Sub SelectCell(r As Integer, c As Integer, extend As Boolean, add As Boolean)
            Dim sh = ActiveSheet
            ' Row mode and single select keep one row; the other modes take blocks and (Ctrl) more ranges.
            If sh.OperationMode = OperationMode.RowMode OrElse sh.OperationMode = OperationMode.SingleSelect OrElse
               sh.OperationMode = OperationMode.ReadOnly OrElse sh.SelectionPolicy = SelectionPolicy.Single Then
                extend = False : add = False
            End If
            If extend AndAlso sh.ActiveRowIndex >= 0 Then
                Dim ar = If(_dragAnchor.X >= 0, _dragAnchor.X, sh.ActiveRowIndex), ac = If(_dragAnchor.Y >= 0, _dragAnchor.Y, sh.ActiveColumnIndex)
                Dim r0 = Math.Min(ar, r), r1 = Math.Max(ar, r), c0 = Math.Min(ac, c), c1 = Math.Max(ac, c)
                ' Grow the block over any span it cuts.
                For Each s In sh.Spans
                    If s.Row <= r1 AndAlso s.Row + s.RowCount - 1 >= r0 AndAlso s.Column <= c1 AndAlso s.Column + s.ColumnCount - 1 >= c0 Then
                        r0 = Math.Min(r0, s.Row) : r1 = Math.Max(r1, s.Row + s.RowCount - 1)
                        c0 = Math.Min(c0, s.Column) : c1 = Math.Max(c1, s.Column + s.ColumnCount - 1)
                    End If
                Next
                Dim rng = If(sh.RowSelect, New CellRange(r0, 0, r1 - r0 + 1, sh.ColumnCount), New CellRange(r0, c0, r1 - r0 + 1, c1 - c0 + 1))
                If sh.Selections.Count > 0 Then sh.Selections(sh.Selections.Count - 1) = rng Else sh.Selections.Add(rng)
                If sh.OperationMode = OperationMode.SingleSelect OrElse sh.SelectionPolicy = SelectionPolicy.Single Then
                    sh.Selections.Clear() : sh.Selections.Add(sh.UnitRange(r, c))
                    sh.ActiveRowIndex = r : sh.ActiveColumnIndex = c
                End If
            ElseIf add AndAlso sh.SelectionPolicy = SelectionPolicy.MultiRange AndAlso sh.OperationMode <> OperationMode.SingleSelect Then
                Dim u = sh.UnitRange(r, c)
                Dim existing = sh.Selections.FirstOrDefault(Function(x) x.Row = u.Row AndAlso x.Column = u.Column AndAlso x.RowCount = u.RowCount AndAlso x.ColumnCount = u.ColumnCount)
                If existing IsNot Nothing AndAlso sh.RowSelect Then sh.Selections.Remove(existing) Else sh.Selections.Add(u)
                sh.ActiveRowIndex = r : sh.ActiveColumnIndex = c
                _dragAnchor = New Point(r, c)
            Else
                sh.SetActiveCell(r, c)
                _dragAnchor = New Point(r, c)
            End If
            Invalidate()
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(_view, sh.GetSelection(Math.Max(0, sh.SelectionCount - 1))))
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Not Focused Then Focus()
            EndEdit(True)
            DeactivateShape()
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return
            If ShowTabs AndAlso e.Y >= ClientSize.Height - TabH AndAlso (Not _hs.Visible OrElse e.X < _hs.Left) Then
                Dim rs = TabRects()
                For i = 0 To rs.Count - 1
                    If rs(i).Contains(e.Location) Then
                        Dim a As New SheetTabClickEventArgs(i)
                        RaiseEvent SheetTabClick(Me, a)
                        If Not a.Cancel Then ActiveSheetIndex = i
                        Return
                    End If
                Next
                Return
            End If
            If e.Button = MouseButtons.Left Then
                _resizeCol = ColumnEdgeAt(e.Location)
                If _resizeCol >= 0 Then
                    _resizeStartX = e.X : _resizeStartW = sh.GetColumnWidth(_resizeCol)
                    Capture = True
                    Return
                End If
            End If
            Dim r, c As Integer
            Dim area = HitTest(e.Location, r, c)
            If area = HitArea.None Then Return
            Dim args As New CellClickEventArgs(_view, r, c, e.X, e.Y, e.Button, area = HitArea.ColumnHeader, area = HitArea.RowHeader)
            RaiseEvent CellClick(Me, args)
            If args.Cancel OrElse e.Button <> MouseButtons.Left OrElse ActiveSheet IsNot sh Then Return
            Select Case area
                Case HitArea.Cell
                    Dim wasActive = sh.ActiveRowIndex = r AndAlso sh.ActiveColumnIndex = c
                    SelectCell(r, c, (ModifierKeys And Keys.Shift) <> 0, (ModifierKeys And Keys.Control) <> 0)
                    _dragging = (ModifierKeys And (Keys.Shift Or Keys.Control)) = 0
                    EnsureVisible(r, c)
                    If e.Clicks = 1 Then CellClickAction(r, c, e.Location, wasActive)
                Case HitArea.ColumnHeader
                    If Not sh.RowSelect AndAlso sh.RowCount > 0 Then
                        sh.ActiveRowIndex = Math.Max(0, _topRow) : sh.ActiveColumnIndex = c
                        sh.Selections.Clear() : sh.Selections.Add(New CellRange(0, c, sh.RowCount, 1))
                        Invalidate()
                    End If
                Case HitArea.RowHeader
                    SelectCell(r, Math.Max(0, _leftCol), (ModifierKeys And Keys.Shift) <> 0, (ModifierKeys And Keys.Control) <> 0)
                    If Not sh.RowSelect Then sh.Selections(sh.Selections.Count - 1) = New CellRange(r, 0, 1, sh.ColumnCount)
                    Invalidate()
                Case HitArea.Corner
                    sh.Selections.Clear() : sh.Selections.Add(New CellRange(0, 0, sh.RowCount, sh.ColumnCount))
                    Invalidate()
            End Select
        End Sub

        ''' <summary>What a left click does in a cell by its type: toggle check boxes, press buttons, open combos.</summary>
        Private Sub CellClickAction(r As Integer, c As Integer, p As Point, wasActive As Boolean)
            Dim sh = ActiveSheet
            Dim t = sh.EffType(r, c)
            If (TypeOf t Is CheckBoxCellType OrElse TypeOf t Is ButtonCellType OrElse TypeOf t Is MultiOptionCellType) AndAlso CanClick(r, c) Then
                If TypeOf t Is CheckBoxCellType Then
                    sh.SetValue(r, c, Not Equals(sh.GetValue(r, c), True))
                ElseIf TypeOf t Is MultiOptionCellType Then
                    Dim mt = CType(t, MultiOptionCellType)
                    Dim n = If(mt.Items, New String() {}).Length
                    If n > 0 Then
                        Dim geo = MakeGeometry()
                        Dim s = sh.SpanAt(r, c)
                        Dim rc = If(s Is Nothing, geo.CellRect(r, c), geo.CellRect(s.Row, s.Column, s.RowCount, s.ColumnCount))
                        Dim k = If(mt.Orientation = FarPoint.Win.RadioOrientation.Horizontal, CInt(Math.Floor((p.X - rc.X) / (rc.Width / n))), CInt(Math.Floor((p.Y - rc.Y) / (rc.Height / n))))
                        sh.SetValue(r, c, Math.Max(0, Math.Min(n - 1, k)))
                    End If
                End If
                RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(_view, Nothing, r, c))
            ElseIf TypeOf t Is ComboBoxCellType AndAlso CanEditText(r, c) Then
                StartEdit(Nothing, True)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If _resizeCol >= 0 Then
                ActiveSheet.SetColumnWidth(_resizeCol, Math.Max(0, _resizeStartW + (e.X - _resizeStartX) / Zoom))
                RelayoutChildren()
                Return
            End If
            If e.Button = MouseButtons.None Then Cursor = If(ColumnEdgeAt(e.Location) >= 0, Cursors.VSplit, Cursors.Default)
            If Not _dragging OrElse e.Button <> MouseButtons.Left Then Return
            Dim r, c As Integer
            If HitTest(e.Location, r, c) <> HitArea.Cell Then Return
            Dim sh = ActiveSheet
            If sh.OperationMode = OperationMode.SingleSelect OrElse sh.SelectionPolicy = SelectionPolicy.Single Then Return
            Dim last = If(sh.Selections.Count > 0, sh.Selections(sh.Selections.Count - 1), Nothing)
            SelectCell(r, c, True, False)
            If last IsNot Nothing AndAlso last.ToString() = sh.Selections(sh.Selections.Count - 1).ToString() Then Return
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            _dragging = False
            If _resizeCol >= 0 Then _resizeCol = -1 : Capture = False
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim r, c As Integer
            Dim area = HitTest(e.Location, r, c)
            If area = HitArea.None OrElse area = HitArea.Corner Then Return
            Dim args As New CellClickEventArgs(_view, r, c, e.X, e.Y, e.Button, area = HitArea.ColumnHeader, area = HitArea.RowHeader)
            RaiseEvent CellDoubleClick(Me, args)
            If args.Cancel OrElse area <> HitArea.Cell OrElse e.Button <> MouseButtons.Left Then Return
            If ActiveSheet IsNot Nothing AndAlso ActiveSheet.ActiveRowIndex = r AndAlso ActiveSheet.ActiveColumnIndex = c AndAlso CanEditText(r, c) Then StartEdit(Nothing, False)
        End Sub

#Region "Keyboard"
        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Tab, Keys.Enter, Keys.Escape, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If _editor Is Nothing AndAlso Focused AndAlso HandleKey(keyData, False) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Private Shared Function IsNavKey(code As Keys) As Boolean
            Select Case code
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Tab, Keys.Enter, Keys.Home, Keys.End, Keys.PageUp, Keys.PageDown
                    Return True
            End Select
            Return False
        End Function

        ''' <summary>Dialog and navigation keys, from the grid or from its editor. True when consumed.</summary>
        Friend Function HandleKey(keyData As Keys, fromEditor As Boolean, Optional multiline As Boolean = False) As Boolean
            Dim code = keyData And Keys.KeyCode
            Dim isDialog = code = Keys.Enter OrElse code = Keys.Tab OrElse code = Keys.Escape OrElse Not IsInputKey(keyData) ' as .NET's ProcessDialogKey
            If fromEditor Then
                If multiline AndAlso code = Keys.Enter AndAlso (keyData And (Keys.Alt Or Keys.Control)) <> 0 Then Return False
                If code = Keys.Enter OrElse code = Keys.Tab OrElse code = Keys.Escape OrElse ((code = Keys.Up OrElse code = Keys.Down) AndAlso Not multiline AndAlso Not TypeOf _editor Is ComboBox) Then
                    EndEdit(code <> Keys.Escape)
                Else
                    Return False
                End If
            End If
            If isDialog Then
                Dim de As New DialogKeyEventArgs(keyData)
                RaiseEvent DialogKey(Me, de)
                If de.Handled Then Return True
            End If
            If Not IsNavKey(code) Then Return fromEditor
            Dim ke As New KeyEventArgs(keyData)
            OnKeyDown(ke)
            If ke.Handled Then Return True
            Navigate(code, (keyData And Keys.Shift) <> 0)
            Return True
        End Function

        Private Sub Navigate(code As Keys, shift As Boolean)
            Dim sh = ActiveSheet
            If sh Is Nothing OrElse sh.RowCount = 0 OrElse sh.ColumnCount = 0 Then Return
            Dim r = Math.Max(0, sh.ActiveRowIndex), c = Math.Max(0, sh.ActiveColumnIndex)
            Dim s = sh.SpanAt(r, c)
            Dim dr = 0, dc = 0
            Select Case code
                Case Keys.Up : dr = -1
                Case Keys.Down : dr = 1
                Case Keys.Left : dc = -1
                Case Keys.Right : dc = 1
                Case Keys.Enter : dr = If(shift, -1, 1)
                Case Keys.Tab : dc = If(shift, -1, 1)
                ' Page Up and Page Down move the active cell a fixed 10 rows in this stub,
                ' whatever the viewport height; the real FpSpread moves by a page of visible rows.
                Case Keys.PageUp : dr = -10
                Case Keys.PageDown : dr = 10
                Case Keys.Home : c = 0
                Case Keys.End : c = sh.ColumnCount - 1
            End Select
            If sh.RowSelect AndAlso dc <> 0 AndAlso code <> Keys.Tab Then dc = 0
            Dim nr = r, nc = c
            For stepN = 1 To Math.Abs(dr)
                Dim x = If(dr > 0, If(s IsNot Nothing, s.Row + s.RowCount, nr + 1), nr - 1)
                While x >= 0 AndAlso x < sh.RowCount AndAlso Not sh.RowList(x).Visible : x += Math.Sign(dr) : End While
                If x < 0 OrElse x >= sh.RowCount Then Exit For
                nr = x : s = Nothing
            Next
            If dc <> 0 Then
                Dim x = If(dc > 0, If(s IsNot Nothing, s.Column + s.ColumnCount, nc + 1), nc - 1)
                While x >= 0 AndAlso x < sh.ColumnCount AndAlso Not sh.ColList(x).Visible : x += dc : End While
                If x >= 0 AndAlso x < sh.ColumnCount Then nc = x
            End If
            Dim ns = sh.SpanAt(nr, nc)
            If ns IsNot Nothing Then nr = ns.Row : nc = ns.Column
            If nr = r AndAlso nc = c Then Return
            SelectCell(nr, nc, shift AndAlso code <> Keys.Enter AndAlso code <> Keys.Tab, False)
            EnsureVisible(nr, nc)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse _editor IsNot Nothing Then Return
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return
            ' Delete is no key of the grid's: it goes to DialogKey and KeyDown (the program's row removals)
            If e.KeyCode = Keys.F2 AndAlso CanEditText(sh.ActiveRowIndex, sh.ActiveColumnIndex) Then
                StartEdit(Nothing, False) : e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse _editor IsNot Nothing Then Return
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return
            Dim r = sh.ActiveRowIndex, c = sh.ActiveColumnIndex
            If e.KeyChar = " "c AndAlso TypeOf sh.EffType(r, c) Is CheckBoxCellType AndAlso CanClick(r, c) Then
                CellClickAction(r, c, Point.Empty, True) : e.Handled = True
            ElseIf e.KeyChar >= " "c AndAlso CanEditText(r, c) Then
                StartEdit(e.KeyChar.ToString(), False) : e.Handled = True
            End If
        End Sub

        Friend Sub ForwardKeyUp(e As KeyEventArgs)
            OnKeyUp(e)
        End Sub
#End Region

#Region "Editing"
        Private Class CellTextBox
            Inherits TextBox
            Public Owner As FpSpread
            Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
                If Owner.HandleKey(keyData, True, Multiline) Then Return True
                Return MyBase.ProcessCmdKey(msg, keyData)
            End Function
            Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
                MyBase.OnKeyUp(e)
                Owner.ForwardKeyUp(e)
            End Sub
        End Class

        Private Class CellComboBox
            Inherits ComboBox
            Public Owner As FpSpread
            Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
                If Not DroppedDown AndAlso Owner.HandleKey(keyData, True) Then Return True
                Return MyBase.ProcessCmdKey(msg, keyData)
            End Function
            Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
                MyBase.OnKeyUp(e)
                Owner.ForwardKeyUp(e)
            End Sub
        End Class

        ''' <summary>Opens the in-place editor on the active cell (initial text replaces the content).</summary>
        Public Sub StartEdit(initialText As String, dropDown As Boolean)
            Dim sh = ActiveSheet
            If sh Is Nothing Then Return
            Dim r = sh.ActiveRowIndex, c = sh.ActiveColumnIndex
            If Not CanEditText(r, c) Then Return
            EndEdit(True)
            Dim t = sh.EffType(r, c)
            Dim text = sh.GetText(r, c)
            _editStartText = text
            _editRow = r : _editCol = c
            Dim font = SheetPainter.ScaledFont(sh.EffFont(r, c), Zoom)
            If TypeOf t Is ComboBoxCellType Then
                Dim ct = CType(t, ComboBoxCellType)
                Dim cb As New CellComboBox With {.Owner = Me, .Font = font, .IntegralHeight = False,
                    .DropDownStyle = If(ct.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)}
                cb.Items.AddRange(If(ct.Items, New String() {}))
                If cb.DropDownStyle = ComboBoxStyle.DropDownList Then
                    cb.SelectedIndex = Array.IndexOf(If(ct.Items, New String() {}), text)
                Else
                    cb.Text = If(initialText, text)
                End If
                AddHandler cb.DropDownClosed, Sub() BeginInvoke(New Action(Sub() ComboClosed(cb)))
                AddHandler cb.SelectionChangeCommitted, Sub() RaiseEvent ComboSelChange(Me, New EditorNotifyEventArgs(_view, cb, _editRow, _editCol))
                AddHandler cb.TextChanged, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(_view, cb, _editRow, _editCol))
                _editor = cb
            Else
                Dim tt = TryCast(t, TextCellType)
                Dim tb As New CellTextBox With {.Owner = Me, .Font = font, .BorderStyle = BorderStyle.None,
                    .Multiline = tt IsNot Nothing AndAlso (tt.Multiline OrElse tt.WordWrap), .AcceptsReturn = False}
                If tb.Multiline Then tb.WordWrap = True
                If tt IsNot Nothing AndAlso tt.GetType() Is GetType(TextCellType) AndAlso tt.MaxLength > 0 Then tb.MaxLength = Math.Max(tt.MaxLength, 1)
                tb.Text = If(initialText, text)
                Dim bc = sh.EffColor(r, c, False)
                tb.BackColor = If(bc.IsEmpty, Color.White, bc)
                AddHandler tb.TextChanged, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(_view, tb, _editRow, _editCol))
                _editor = tb
            End If
            PlaceEditor()
            Controls.Add(_editor)
            _editor.BringToFront()
            _editor.Focus()
            If TypeOf _editor Is TextBox Then CType(_editor, TextBox).SelectionStart = CType(_editor, TextBox).TextLength
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
            If dropDown AndAlso TypeOf _editor Is ComboBox Then CType(_editor, ComboBox).DroppedDown = True
        End Sub

        Private Sub PlaceEditor()
            Dim geo = MakeGeometry()
            Dim s = ActiveSheet.SpanAt(_editRow, _editCol)
            Dim rc = If(s Is Nothing, geo.CellRect(_editRow, _editCol), geo.CellRect(s.Row, s.Column, s.RowCount, s.ColumnCount))
            _editor.Bounds = Rectangle.Round(RectangleF.Inflate(rc, -1, -1))
        End Sub

        Private Sub ComboClosed(cb As ComboBox)
            If _editor IsNot cb Then Return
            Dim r = _editRow, c = _editCol
            EndEdit(True)
            RaiseEvent ComboCloseUp(Me, New EditorNotifyEventArgs(_view, cb, r, c))
        End Sub

        ''' <summary>Closes the editor; commit writes its text into the cell and raises Change.</summary>
        Public Sub EndEdit(commit As Boolean)
            If _editor Is Nothing Then Return
            Dim ed = _editor
            _editor = Nothing
            Dim text = ed.Text
            Dim hadFocus = ed.ContainsFocus
            Controls.Remove(ed)
            Dim sh = ActiveSheet
            ' a date cell takes no text that is no date: it keeps its value
            Dim dateType = If(sh Is Nothing, Nothing, TryCast(sh.EffType(_editRow, _editCol), DateTimeCellType))
            If dateType IsNot Nothing AndAlso TypeOf dateType.ParseText(text) Is String Then commit = False
            If commit AndAlso sh IsNot Nothing AndAlso text <> _editStartText Then
                sh.SetText(_editRow, _editCol, text)
                sh.ActiveRowIndex = _editRow : sh.ActiveColumnIndex = _editCol
                RaiseEvent Change(Me, New ChangeEventArgs(_view, _editRow, _editCol))
            End If
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            If hadFocus Then Focus()
            ed.Dispose()
            Invalidate()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            ' Focus went to another control (a button, say): keep what was typed.
            EndEdit(True)
            MyBase.OnLeave(e)
        End Sub

        Public Sub StopCellEditing()
            EndEdit(True)
        End Sub

        Public Sub CancelCellEditing()
            EndEdit(False)
        End Sub
#End Region
    End Class
End Namespace
