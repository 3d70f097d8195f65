Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

''' <summary>
''' SQL of the dialogs added to the first commit (발행대장, 서식다운로드, 기본값저장, 약속코드등록,
''' 판독소견과거력, Attribute등록): the values go in as MySqlParameters @p0, @p1, … in argument order.
''' Like My_SELECT/My_EXECUTE, an error is shown (Msg) and an empty table / -1 comes back.
''' </summary>
Friend Module ParamSql
    Private Function NewCommand(conn As MySqlConnection, dbName As String, sql As String, args() As Object) As MySqlCommand
        If conn.State <> ConnectionState.Open Then conn.Open()
        conn.ChangeDatabase(dbName)
        Dim cmd As New MySqlCommand(sql, conn)
        For i = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
        Next
        Return cmd
    End Function

    Friend Function ParamSelect(conn As MySqlConnection, dbName As String, sql As String, ParamArray args() As Object) As DataTable
        Dim dt As New DataTable
        Try
            Using cmd = NewCommand(conn, dbName, sql, args), da As New MySqlDataAdapter(cmd)
                da.Fill(dt)
            End Using
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        End Try
        Return dt
    End Function

    Friend Function ParamExecute(conn As MySqlConnection, dbName As String, sql As String, ParamArray args() As Object) As Integer
        Try
            Using cmd = NewCommand(conn, dbName, sql, args)
                Return cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Return -1
        End Try
    End Function
End Module
