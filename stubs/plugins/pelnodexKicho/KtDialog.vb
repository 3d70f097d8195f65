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
    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .MultiSelect = False, .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window,
        .SelectionMode = DataGridViewSelectionMode.FullRowSelect}
    Private ReadOnly code As New TextBox With {.Width = 80}, name As New TextBox With {.Width = 250}

    Friend Sub New(db As String, conn As MySqlConnection, group As String)
        Me.db = db : Me.conn = conn : Me.group = group
        Text = "기초코드 관리 (" & group & ")" : Font = New Font("NanumGothic", 9) : Size = New Size(520, 520)
        StartPosition = FormStartPosition.CenterScreen : MinimizeBox = False : MaximizeBox = False : ShowInTaskbar = False
        Dim edit As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True}
        Dim label = Function(t As String) New Label With {.Text = t, .AutoSize = True, .Padding = New Padding(0, 5, 0, 0)}
        edit.Controls.AddRange({label("코드"), code, label("명칭"), name})
        Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
        Dim closeBtn As New Button With {.Text = "닫기", .DialogResult = DialogResult.Cancel}
        Dim saveBtn As New Button With {.Text = "저장"}, delBtn As New Button With {.Text = "삭제"}, newBtn As New Button With {.Text = "신규"}
        bar.Controls.AddRange({closeBtn, saveBtn, delBtn, newBtn, label("코드는 " & group & "으로 시작합니다 (" & group & "00은 제목).")})
        Controls.Add(grid) : Controls.Add(edit) : Controls.Add(bar)
        CancelButton = closeBtn
        AddHandler grid.SelectionChanged, Sub()
                                              If grid.SelectedRows.Count = 0 Then Return
                                              code.Text = grid.SelectedRows(0).Cells(0).Value & "" : name.Text = grid.SelectedRows(0).Cells(1).Value & ""
                                          End Sub
        AddHandler newBtn.Click, Sub()
                                     code.Text = group : name.Text = "" : code.Focus() : code.SelectionStart = code.TextLength
                                 End Sub
        AddHandler saveBtn.Click, Sub() Save()
        AddHandler delBtn.Click, Sub() Delete()
        LoadRows("")
    End Sub

    ' Lists the group's codes and puts the cursor on current.
    Private Sub LoadRows(current As String)
        grid.DataSource = KichoDb.Rows(conn, "SELECT kt_code AS `코드`, kt_myung AS `명칭` FROM " & db & "kt WHERE kt_code LIKE @p0 ORDER BY kt_code", group & "%")
        grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        grid.ClearSelection()
        For Each r As DataGridViewRow In grid.Rows
            If r.Cells(0).Value & "" = current Then r.Selected = True : grid.CurrentCell = r.Cells(0)
        Next
    End Sub

    ' Writes the code and name in the boxes (a new code, or a new name for one there).
    Private Sub Save()
        Dim c = Trim(code.Text), n = Trim(name.Text)
        If c.Length <= group.Length OrElse Not c.StartsWith(group) Then MessageBox.Show(group & "으로 시작하는 코드를 넣으세요.", Text) : Return
        If n = "" Then MessageBox.Show("명칭을 넣으세요.", Text) : Return
        KichoDb.Execute(conn, "REPLACE INTO " & db & "kt (kt_code, kt_myung) VALUES (@p0, @p1)", c, n)
        LoadRows(c)
    End Sub

    Private Sub Delete()
        Dim c = Trim(code.Text)
        If c = "" OrElse Not c.StartsWith(group) Then Return
        If MessageBox.Show("코드 " & c & "를 삭제하시겠습니까?", Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        KichoDb.Execute(conn, "DELETE FROM " & db & "kt WHERE kt_code = @p0", c)
        code.Text = "" : name.Text = ""
        LoadRows("")
    End Sub
End Class
