' Stand-in for the maker's plug-in DLL pelnodexSeek.dll: the look-up dialog its searches share (a search box, a list of
' the rows found, OK/Cancel) and the parameterised reads of the hospital database behind them.
Friend Module SeekDb
    ' Runs a SELECT whose values come as parameters @p0, @p1, … and returns its rows.
    Friend Function Rows(conn As MySqlConnection, sql As String, ParamArray values() As Object) As DataTable
        Dim dt As New DataTable
        Using cmd As New MySqlCommand(sql, conn)
            For i = 0 To values.Length - 1 : cmd.Parameters.AddWithValue("@p" & i, values(i)) : Next
            Using da As New MySqlDataAdapter(cmd) : da.Fill(dt) : End Using
        End Using
        Return dt
    End Function

    ' The hospital database (WSREC.DBDir) quoted as the prefix of a table name.
    Friend Function Db(wsrec As Object) As String
        Return "`" & CStr(wsrec.DBDir).Replace("`", "``") & "`."
    End Function

    Friend Function Today() As String
        Return Date.Now.ToString("yyyyMMdd")
    End Function
End Module

Friend Class PickDialog
    Inherits Form
    Private ReadOnly search As Func(Of String, DataTable)
    Private ReadOnly multi As Boolean
    Friend ReadOnly Box As New TextBox With {.Dock = DockStyle.Fill}
    Friend ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersVisible = False, .BackgroundColor = SystemColors.Window}
    ' A strip under the list for what a search asks besides the pick (the detail address, …).
    Friend ReadOnly Extra As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .Visible = False}
    Private ReadOnly status As New Label With {.AutoSize = True, .Padding = New Padding(0, 8, 0, 0)}

    Friend Sub New(title As String, hint As String, search As Func(Of String, DataTable), Optional multi As Boolean = False, Optional text As String = "")
        Me.search = search : Me.multi = multi
        Me.Text = title : Font = New Font("NanumGothic", 9) : Size = New Size(720, 480)
        StartPosition = FormStartPosition.CenterScreen : MinimizeBox = False : MaximizeBox = False : ShowInTaskbar = False
        Grid.MultiSelect = False
        Box.Text = text
        Dim top As New TableLayoutPanel With {.Dock = DockStyle.Top, .Height = 30, .ColumnCount = 3, .Padding = New Padding(3)}
        top.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        top.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100))
        top.ColumnStyles.Add(New ColumnStyle(SizeType.AutoSize))
        Dim findBtn As New Button With {.Text = "검색", .AutoSize = True}
        top.Controls.Add(New Label With {.Text = hint, .AutoSize = True, .Padding = New Padding(0, 5, 0, 0)}, 0, 0)
        top.Controls.Add(Box, 1, 0) : top.Controls.Add(findBtn, 2, 0)
        Dim bottom As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .AutoSize = True, .FlowDirection = FlowDirection.RightToLeft}
        Dim cancel As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel}
        Dim ok As New Button With {.Text = "선택"}
        bottom.Controls.AddRange({cancel, ok, status})
        Controls.Add(Grid) : Controls.Add(Extra) : Controls.Add(bottom) : Controls.Add(top)
        CancelButton = cancel
        AddHandler findBtn.Click, Sub() Find()
        AddHandler ok.Click, Sub() Accept()
        AddHandler Grid.CurrentCellDirtyStateChanged, Sub() If Grid.IsCurrentCellDirty Then Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
        AddHandler Grid.CellDoubleClick, Sub(s, e) If e.RowIndex >= 0 Then Accept()
        AddHandler Shown, Sub()
                              Find()
                              If Box.Enabled Then Box.Focus() Else Grid.Focus()
                          End Sub
    End Sub

    ' Searches again with the text in the box; the rows replace the list.
    Friend Sub Find()
        Dim dt As DataTable
        Try
            dt = search(Trim(Box.Text))
        Catch ex As Exception
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try
        ' With multi, a tick column picks several rows.
        If multi Then
            Dim tick As New DataColumn("선택", GetType(Boolean)) With {.DefaultValue = False}
            dt.Columns.Add(tick) : tick.SetOrdinal(0)
            For Each r As DataRow In dt.Rows : r("선택") = False : Next
        End If
        Grid.ReadOnly = Not multi
        Grid.DataSource = dt
        For Each c As DataGridViewColumn In Grid.Columns
            c.Visible = Not c.Name.StartsWith("_")
            c.ReadOnly = c.Name <> "선택"
        Next
        Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        status.Text = dt.Rows.Count & "건"
        Grid.ClearSelection()
        If Grid.Rows.Count > 0 Then Grid.Rows(0).Selected = True : Grid.CurrentCell = Grid.Rows(0).Cells(Grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
    End Sub

    ' In the search box Enter searches and Down goes to the list (on the row already chosen); in the list Enter picks.
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.Enter AndAlso Box.Focused Then Find() : Return True
        If keyData = Keys.Down AndAlso Box.Focused AndAlso Grid.Rows.Count > 0 Then Grid.Focus() : Return True
        If keyData = Keys.Enter AndAlso Grid.ContainsFocus Then Accept() : Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Accept()
        If Picked.Count = 0 Then Return
        DialogResult = DialogResult.OK
    End Sub

    ' The rows the user picked (with multi, the ticked ones if any), in list order.
    Friend ReadOnly Property Picked As List(Of DataRow)
        Get
            If multi Then
                Grid.EndEdit()
                Dim ticked = Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).
                    Where(Function(r) CBool(r("선택"))).ToList()
                If ticked.Count > 0 Then Return ticked
            End If
            Return Grid.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Index).
                Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
        End Get
    End Property

    ' Shows the dialog; the picked rows, or none when it was cancelled.
    Friend Function Pick() As List(Of DataRow)
        Return If(ShowDialog() = DialogResult.OK, Picked, New List(Of DataRow))
    End Function
End Class
