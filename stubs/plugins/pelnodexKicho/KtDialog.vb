' Stand-in for the maker's plug-in DLL pelnodexKicho.dll: the code-table (kt) maintenance dialog that clsKicho.Kt opens,
' and the parameterised reads and writes of the hospital database behind it.
Friend Module KichoDb
    ' Runs a statement whose values come as parameters @p0, @p1, …; Rows returns the rows of a SELECT.
    Friend Function Rows(conn As MySqlConnection, sql As String, ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd = Command(conn, sql, values), da As New MySqlDataAdapter(cmd)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Friend Sub Execute(conn As MySqlConnection, sql As String, ParamArray values() As Object)
        Using cmd = Command(conn, sql, values) : cmd.ExecuteNonQuery() : End Using
    End Sub

    Private Function Command(conn As MySqlConnection, sql As String, values() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, conn)
        For i = 0 To values.Length - 1 : cmd.Parameters.AddWithValue("@p" & i, values(i)) : Next
        Return cmd
    End Function

    ' The hospital database (WSREC.DBDir) quoted as the prefix of a table name.
    Friend Function Db(wsrec As Object) As String
        Return "`" & CStr(wsrec.DBDir).Replace("`", "``") & "`."
    End Function
End Module

Friend Class KtDialog
    Inherits Form
    Private ReadOnly db, group As String
    Private ReadOnly conn As MySqlConnection
    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .RowHeadersWidth = 24, .BackgroundColor = SystemColors.Window,
        .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Private table As DataTable

    Friend Sub New(db As String, conn As MySqlConnection, group As String)
        Me.db = db : Me.conn = conn : Me.group = group
        Text = "기초코드 관리 (" & group & ")" : Font = New Font("NanumGothic", 9) : Size = New Size(520, 520)
        StartPosition = FormStartPosition.CenterScreen : MinimizeBox = False : MaximizeBox = False : ShowInTaskbar = False
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
        Dim closeBtn As New Button With {.Text = "닫기"}, saveBtn As New Button With {.Text = "저장"}, delBtn As New Button With {.Text = "삭제"}
        bar.Controls.AddRange({closeBtn, saveBtn, delBtn, New Label With {.AutoSize = True, .Padding = New Padding(0, 8, 0, 0),
            .Text = "코드는 " & group & "으로 시작합니다 (" & group & "00은 제목)."}})
        Controls.Add(grid) : Controls.Add(bar)
        AddHandler saveBtn.Click, Sub() Save()
        AddHandler closeBtn.Click, Sub() Me.Close()
        AddHandler delBtn.Click, Sub()
                                  For Each r As DataGridViewRow In grid.SelectedRows
                                      If Not r.IsNewRow Then grid.Rows.Remove(r)
                                  Next
                              End Sub
        AddHandler FormClosing, AddressOf AskSave
        LoadRows()
    End Sub

    Private Sub LoadRows()
        table = KichoDb.Rows(conn, "SELECT kt_code AS `코드`, kt_myung AS `명칭` FROM " & db & "kt WHERE kt_code LIKE @p0 ORDER BY kt_code", group & "%")
        grid.DataSource = table
        grid.Columns("코드").FillWeight = 25
    End Sub

    Private Function Pending() As Boolean
        grid.EndEdit() : BindingContext(table).EndCurrentEdit()
        Return table.GetChanges() IsNot Nothing
    End Function

    Private Sub AskSave(sender As Object, e As FormClosingEventArgs)
        If Not Pending() Then Return
        Select Case MessageBox.Show("바뀐 내용을 저장하시겠습니까?", Text, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case DialogResult.Yes : e.Cancel = Not Save()
            Case DialogResult.Cancel : e.Cancel = True
        End Select
    End Sub

    ' Writes the added, changed and deleted codes; False (with a message) when a code is missing, outside the group or twice.
    Private Function Save() As Boolean
        If Not Pending() Then Return True
        Dim live = table.Rows.Cast(Of DataRow).Where(Function(r) r.RowState <> DataRowState.Deleted).ToList()
        For Each r In live
            r("코드") = Trim(r("코드") & "") : r("명칭") = Trim(r("명칭") & "")
            Dim c = CStr(r("코드"))
            If c.Length <= group.Length OrElse Not c.StartsWith(group) Then
                MessageBox.Show("코드 '" & c & "': " & group & "으로 시작하는 코드를 넣으세요.", Text) : Return False
            End If
        Next
        Dim twice = live.GroupBy(Function(r) CStr(r("코드")).ToUpper()).FirstOrDefault(Function(g) g.Count() > 1)
        If twice IsNot Nothing Then MessageBox.Show("코드 '" & twice.Key & "'가 두 번 있습니다.", Text) : Return False
        Dim del = "DELETE FROM " & db & "kt WHERE kt_code = @p0", put = "REPLACE INTO " & db & "kt (kt_code, kt_myung) VALUES (@p0, @p1)"
        For Each r In table.Rows.Cast(Of DataRow).Where(Function(x) x.RowState = DataRowState.Deleted OrElse x.RowState = DataRowState.Modified)
            Dim before = CStr(r("코드", DataRowVersion.Original))
            If r.RowState = DataRowState.Deleted OrElse before <> CStr(r("코드")) Then KichoDb.Execute(conn, del, before)
        Next
        For Each r In live.Where(Function(x) x.RowState <> DataRowState.Unchanged)
            KichoDb.Execute(conn, put, r("코드"), r("명칭"))
        Next
        LoadRows()
        Return True
    End Function
End Class
