' Stand-in for the maker's shared library pelnodexControls (called as cspControls too): the control UserSkSearch,
' a search over the disease-code master sk (hsk for 한방). Written from the callers in src/.
Imports pelnodexModCommon

Namespace pelnodexControls
    ''' <summary>A box to type a code or name into and the list of matching disease codes valid on a date;
    ''' a double click (or Enter) on a row raises CellDoubleClick with that code.</summary>
    Public Class UserSkSearch
        Inherits UserControl

        Public Structure skStruct
            Public Code As String
            Public KorMyung As String
            Public EngMyung As String
        End Structure

        Public Event CellDoubleClick(sk As skStruct)

        Private ReadOnly txtSearch As New TextBox With {.Dock = DockStyle.Top}
        Private ReadOnly grid As New DataGridView With {
            .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .AutoGenerateColumns = False, .BackgroundColor = Color.White}
        Private _table As New DataTable
        Private _view As DataView

        Public Sub New()
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "코드", .HeaderText = "코드", .DataPropertyName = "sk_code", .Width = 70})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "명칭", .HeaderText = "명칭", .DataPropertyName = "sk_kormyung", .Width = 200})
            grid.Columns.Add(New DataGridViewTextBoxColumn With {.Name = "영문명칭", .HeaderText = "영문명칭", .DataPropertyName = "sk_engmyung", .Width = 200})
            _table.Columns.Add("sk_code") : _table.Columns.Add("sk_kormyung") : _table.Columns.Add("sk_engmyung")
            _view = New DataView(_table)
            grid.DataSource = _view
            Controls.Add(grid)
            Controls.Add(txtSearch)
            AddHandler txtSearch.TextChanged, Sub() ApplyFilter()
            AddHandler txtSearch.KeyDown, AddressOf SearchKeyDown
            AddHandler grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Pick(e.RowIndex)
            AddHandler grid.KeyDown, AddressOf GridKeyDown
        End Sub

        ''' <summary>The text searched for (a code prefix or part of a Korean/English name).</summary>
        Public Property SearchText As String
            Get
                Return txtSearch.Text
            End Get
            Set(value As String)
                txtSearch.Text = value
            End Set
        End Property

        ''' <summary>Loads the codes valid on ymd (newest sk_ymd on or before it, not ended by sk_etc1) from sk, or hsk when hanbang.</summary>
        Public Sub ListLoad(ymd As String, hanbang As Boolean, Optional focusTo As Integer = 0)
            If Trim(ymd & "") = "" Then ymd = Format(Date.Today, "yyyyMMdd")
            Dim tbl = If(hanbang, "hsk", "sk")
            _table = My_SELECT(DbConnection,
                "SELECT s.sk_code, s.sk_kormyung, s.sk_engmyung FROM `" & tbl & "` s " &
                "WHERE s.sk_ymd = (SELECT MAX(x.sk_ymd) FROM `" & tbl & "` x WHERE x.sk_code = s.sk_code AND x.sk_ymd <= @d) " &
                "AND (s.sk_etc1 = '' OR s.sk_etc1 IS NULL OR s.sk_etc1 >= @d) ORDER BY s.sk_code", WSREC.DBDir, "@d", ymd)
            For Each col In {"sk_code", "sk_kormyung", "sk_engmyung"}
                If Not _table.Columns.Contains(col) Then _table.Columns.Add(col)
            Next
            _view = New DataView(_table)
            grid.DataSource = _view
            ApplyFilter()
            If focusTo = 0 Then txtSearch.Focus() Else grid.Focus()
        End Sub

        ''' <summary>Rows shown now (after the search filter).</summary>
        Public ReadOnly Property Count As Integer
            Get
                Return _view.Count
            End Get
        End Property

        Private Sub ApplyFilter()
            Dim t = txtSearch.Text.Trim().Replace(".", "").Replace("'", "''").Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]")
            _view.RowFilter = If(t = "", "", $"sk_code LIKE '{t}*' OR sk_kormyung LIKE '*{t}*' OR sk_engmyung LIKE '*{t}*'")
        End Sub

        ''' <summary>The code of row index in the list.</summary>
        Public Function Item(index As Integer) As skStruct
            Dim r = _view(index)
            Return New skStruct With {.Code = r("sk_code") & "", .KorMyung = r("sk_kormyung") & "", .EngMyung = r("sk_engmyung") & ""}
        End Function

        ''' <summary>Hands row index to the owner, as a double click does.</summary>
        Public Sub Pick(index As Integer)
            If index < 0 OrElse index >= _view.Count Then Return
            RaiseEvent CellDoubleClick(Item(index))
        End Sub

        Private Sub SearchKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Down AndAlso grid.RowCount > 0 Then
                grid.Focus() : e.Handled = True
            ElseIf e.KeyCode = Keys.Enter AndAlso _view.Count = 1 Then
                Pick(0) : e.Handled = True : e.SuppressKeyPress = True
            End If
        End Sub

        Private Sub GridKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Enter AndAlso grid.CurrentRow IsNot Nothing Then
                Pick(grid.CurrentRow.Index) : e.Handled = True
            End If
        End Sub
    End Class
End Namespace
