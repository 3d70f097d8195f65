' Stand-in for the maker's shared library pelnodexModCommon (called as cspModCommon too): module modCommon, the
' hospital connection, site records, query helpers and small value helpers. Written from the callers in src/.
' Connection settings come from the program's config (appSettings), read once.
Imports System.Configuration
Imports System.IO
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    Public Module modCommon
        ''' <summary>Program folder (holds \temp and Tables.sql). Settable, e.g. by tests.</summary>
        Public BasePath As String = Application.StartupPath
        ''' <summary>Name of the running program, written in the logs.</summary>
        Public ProgName As String = ""
        ''' <summary>Query errors are also shown in a message box while the program's message loop runs.</summary>
        Public ShowSqlErrors As Boolean = True
        ''' <summary>When set, Msg asks this instead of showing a message box (text, buttons, icon, caption → answer), e.g. in tests.</summary>
        Public MsgAnswer As Func(Of String, MessageBoxButtons, Integer, String, DialogResult)
        ''' <summary>The last error a query helper reported ("" if none).</summary>
        Public LastError As String = ""

        Private _conn As MySqlConnection
        Private _wsrec As clsVarSetup.SuRec
        Private _wksrec As clsVarSetup.KwaSuRec()

        ''' <summary>An appSettings value of the program's config ("" if missing).</summary>
        Public Function ConfigValue(key As String) As String
            Return If(ConfigurationManager.AppSettings(key), "")
        End Function

        Private Function MakeConnectionString(prefix As String, dbKey As String) As String
            Dim b As New MySqlConnectionStringBuilder With {
                .Server = ConfigValue(prefix & "Server"),
                .UserID = ConfigValue(prefix & "User"),
                .Password = ConfigValue(prefix & "Password"),
                .Database = ConfigValue(dbKey),
                .CharacterSet = "utf8mb4",
                .AllowUserVariables = True,
                .ConvertZeroDateTime = True,
                .SslMode = MySqlSslMode.Disabled}
            Dim port = ConfigValue(prefix & "Port")
            If port <> "" Then b.Port = CUInt(port)
            Return b.ConnectionString
        End Function

        ''' <summary>The hospital server connection (config Db*), opened on first use and reopened if closed.</summary>
        Public Property DbConnection As MySqlConnection
            Get
                If _conn Is Nothing Then _conn = New MySqlConnection(MakeConnectionString("Db", "DbName"))
                If _conn.State <> ConnectionState.Open Then
                    If _conn.State <> ConnectionState.Closed Then _conn.Close()
                    _conn.Open()
                End If
                Return _conn
            End Get
            Set(value As MySqlConnection)
                _conn = value
            End Set
        End Property

        ''' <summary>The hospital setup: DBDir/JinryoDir/MisDir from the config, Setup### from the table surec.</summary>
        Public Property WSREC As clsVarSetup.SuRec
            Get
                If _wsrec Is Nothing Then
                    Dim r As New clsVarSetup.SuRec With {.DBDir = ConfigValue("DbName"), .JinryoDir = ConfigValue("JinryoDir"), .MisDir = ConfigValue("MisDir")}
                    _wsrec = r
                    Try
                        If TableExists(r.DBDir, "surec") Then
                            Dim dt = My_SELECT(DbConnection, "SELECT su_name, su_value FROM surec", r.DBDir)
                            For Each row As DataRow In dt.Rows
                                Dim f = GetType(clsVarSetup.SuRec).GetField(Trim(row("su_name") & ""), BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                                If f IsNot Nothing AndAlso f.Name <> "DBDir" AndAlso f.Name <> "JinryoDir" AndAlso f.Name <> "MisDir" Then f.SetValue(r, row("su_value") & "")
                            Next
                        End If
                    Catch ex As Exception
                        Report("WSREC", "surec", ex)
                    End Try
                End If
                Return _wsrec
            End Get
            Set(value As clsVarSetup.SuRec)
                _wsrec = value
            End Set
        End Property

        ''' <summary>The business sites, 1-based by site number (ks_saup), from the table kwasurec; index 0 and sites not in the table are empty records.</summary>
        Public Property WKSREC As clsVarSetup.KwaSuRec()
            Get
                If _wksrec Is Nothing Then
                    Dim rows As DataTable = Nothing
                    Dim n = 99 ' every two-digit site number has a record (empty when kwasurec lacks it)
                    Try
                        If TableExists(WSREC.DBDir, "kwasurec") Then rows = My_SELECT(DbConnection, "SELECT * FROM kwasurec ORDER BY ks_saup", WSREC.DBDir)
                    Catch ex As Exception
                        Report("WKSREC", "kwasurec", ex)
                    End Try
                    If rows IsNot Nothing Then
                        For Each row As DataRow In rows.Rows
                            n = Math.Max(n, CInt(Val(row("ks_saup") & "")))
                        Next
                    End If
                    Dim a(n) As clsVarSetup.KwaSuRec
                    For i = 0 To n
                        a(i) = New clsVarSetup.KwaSuRec With {.Saup = Format(i, "00")}
                    Next
                    If rows IsNot Nothing Then
                        For Each row As DataRow In rows.Rows
                            Dim i = CInt(Val(row("ks_saup") & ""))
                            If i >= 0 Then a(i) = DataMap.Fill(Of clsVarSetup.KwaSuRec)(row) : a(i).Saup = Format(i, "00")
                        Next
                    End If
                    _wksrec = a
                End If
                Return _wksrec
            End Get
            Set(value As clsVarSetup.KwaSuRec())
                _wksrec = value
            End Set
        End Property

        ''' <summary>Forgets the loaded setup, so WSREC/WKSREC are read again on next use.</summary>
        Public Sub ReloadSetup()
            _wsrec = Nothing : _wksrec = Nothing
        End Sub

#Region "queries"
        Private Sub Report(where As String, sql As String, ex As Exception)
            LastError = ex.Message
            Dim text = where & ": " & ex.Message & vbCrLf & sql
            Trace.WriteLine(text)
            Console.Error.WriteLine(text)
            If ShowSqlErrors AndAlso Application.MessageLoop Then Msg(text, MessageBoxButtons.OK, 2, where)
        End Sub

        Private Function Ready(conn As MySqlConnection) As MySqlConnection
            If conn Is Nothing Then conn = DbConnection
            If conn.State <> ConnectionState.Open Then
                If conn.State <> ConnectionState.Closed Then conn.Close()
                conn.Open()
            End If
            Return conn
        End Function

        ''' <summary>Runs action with conn switched to dbName; the connection's database is put back afterwards.</summary>
        Private Function InDatabase(Of T)(conn As MySqlConnection, dbName As String, action As Func(Of MySqlConnection, T)) As T
            conn = Ready(conn)
            Dim before = conn.Database
            If dbName <> "" AndAlso Not String.Equals(before, dbName, StringComparison.OrdinalIgnoreCase) Then conn.ChangeDatabase(dbName)
            Try
                Return action(conn)
            Finally
                If before <> "" AndAlso conn.State = ConnectionState.Open AndAlso Not String.Equals(conn.Database, before, StringComparison.OrdinalIgnoreCase) Then
                    Try : conn.ChangeDatabase(before) : Catch : End Try
                End If
            End Try
        End Function

        ''' <summary>Runs a SELECT in dbName. Always returns a table; on error it reports and returns an empty one.</summary>
        Public Function My_SELECT(conn As MySqlConnection, sql As String, dbName As String) As DataTable
            Dim dt As New DataTable
            Try
                InDatabase(conn, dbName, Function(c)
                                             Using da As New MySqlDataAdapter(sql, c)
                                                 da.Fill(dt)
                                             End Using
                                             Return 0
                                         End Function)
            Catch ex As Exception
                Report("My_SELECT", sql, ex)
                dt = New DataTable
            End Try
            Return dt
        End Function

        ''' <summary>Runs a SELECT in dbName with parameters (name, value pairs).</summary>
        Public Function My_SELECT(conn As MySqlConnection, sql As String, dbName As String, ParamArray args() As Object) As DataTable
            Dim dt As New DataTable
            Try
                InDatabase(conn, dbName, Function(c)
                                             Using cmd = MakeCommand(c, sql, args), da As New MySqlDataAdapter(cmd)
                                                 da.Fill(dt)
                                             End Using
                                             Return 0
                                         End Function)
            Catch ex As Exception
                Report("My_SELECT", sql, ex)
                dt = New DataTable
            End Try
            Return dt
        End Function

        Private Function MakeCommand(c As MySqlConnection, sql As String, args() As Object) As MySqlCommand
            Dim cmd As New MySqlCommand(sql, c)
            If args IsNot Nothing Then
                For i = 0 To args.Length - 2 Step 2
                    cmd.Parameters.AddWithValue(CStr(args(i)), If(args(i + 1), DBNull.Value))
                Next
            End If
            Return cmd
        End Function

        ''' <summary>Runs INSERT/REPLACE/UPDATE/DELETE in dbName; lastInsertId gets LAST_INSERT_ID. Returns the rows affected, -1 on error.</summary>
        Public Function My_EXECUTE(conn As MySqlConnection, sql As String, dbName As String, Optional ByRef lastInsertId As Long = 0) As Integer
            Return Execute(conn, sql, dbName, lastInsertId, Nothing)
        End Function

        ''' <summary>My_EXECUTE with parameters (name, value pairs).</summary>
        Public Function My_EXECUTE_P(conn As MySqlConnection, sql As String, dbName As String, ParamArray args() As Object) As Integer
            Return Execute(conn, sql, dbName, 0, args)
        End Function

        Private Function Execute(conn As MySqlConnection, sql As String, dbName As String, ByRef lastInsertId As Long, args() As Object) As Integer
            Dim id As Long = 0
            Try
                Dim n = InDatabase(conn, dbName, Function(c)
                                                     Using cmd = MakeCommand(c, sql, args)
                                                         Dim r = cmd.ExecuteNonQuery()
                                                         id = cmd.LastInsertedId
                                                         Return r
                                                     End Using
                                                 End Function)
                lastInsertId = id
                Return n
            Catch ex As Exception
                Report("My_EXECUTE", sql, ex)
                Return -1
            End Try
        End Function

        ''' <summary>A reader on its own copy of conn (so the shared connection stays free); closing the reader closes that copy.</summary>
        Public Function My_Reader(conn As MySqlConnection, sql As String, dbName As String) As MySqlDataReader
            If conn Is Nothing Then conn = DbConnection
            Dim c As MySqlConnection = CType(conn.Clone(), MySqlConnection)
            Try
                c.Open()
                If dbName <> "" Then c.ChangeDatabase(dbName)
                Dim cmd As New MySqlCommand(sql, c)
                Return cmd.ExecuteReader(CommandBehavior.CloseConnection)
            Catch ex As Exception
                c.Dispose()
                Report("My_Reader", sql, ex)
                Throw
            End Try
        End Function

        Public Function MyReader(conn As MySqlConnection, sql As String, dbName As String) As MySqlDataReader
            Return My_Reader(conn, sql, dbName)
        End Function

        ''' <summary>Escapes a value for a single-quoted SQL literal (the caller adds the quotes).</summary>
        Public Function SqlStr(value As String, Optional mode As Integer = 0) As String
            Return MySqlHelper.EscapeString(If(value, ""))
        End Function

        ''' <summary>Opens the central template server (config Central*); "Y" on success.</summary>
        Public Function ServerConnectMariaDB(ByRef conn As MySqlConnection) As String
            Try
                conn = New MySqlConnection(MakeConnectionString("Central", "CentralDbName"))
                conn.Open()
                Return "Y"
            Catch ex As Exception
                Report("ServerConnectMariaDB", "", ex)
                Return "N"
            End Try
        End Function
#End Region

#Region "encryption"
        Private ReadOnly Property CryptKey As String
            Get
                Return ConfigValue("CryptKey")
            End Get
        End Property

        ''' <summary>SQL expression that stores value encrypted: HEX(AES_ENCRYPT('value','key')).</summary>
        Public Function Encryptsql(value As String) As String
            Return "HEX(AES_ENCRYPT('" & SqlStr(value) & "','" & SqlStr(CryptKey) & "'))"
        End Function

        ''' <summary>SQL expression that reads column decrypted, or unchanged when it is not encrypted; " alias" appended when given.</summary>
        Public Function Decryptsql(column As String, [alias] As String) As String
            Dim s = "IFNULL(CAST(AES_DECRYPT(UNHEX(" & column & "),'" & SqlStr(CryptKey) & "') AS CHAR), " & column & ")"
            If [alias] <> "" Then s &= " " & [alias]
            Return s
        End Function

        ''' <summary>Decodes a value still in the Encryptsql form (hex of AES with the config key); any other value comes back unchanged.</summary>
        Public Function DecryptValue(value As String, Optional encType As String = "") As String
            If value Is Nothing Then Return ""
            If value.Length = 0 OrElse value.Length Mod 32 <> 0 OrElse Not Regex.IsMatch(value, "^[0-9A-Fa-f]+$") Then Return value
            Try
                Dim key(15) As Byte
                Dim kb = Encoding.UTF8.GetBytes(CryptKey)
                For i = 0 To kb.Length - 1
                    key(i Mod 16) = key(i Mod 16) Xor kb(i)
                Next
                Using aes = Security.Cryptography.Aes.Create()
                    aes.Mode = CipherMode.ECB : aes.Padding = PaddingMode.PKCS7 : aes.Key = key
                    Dim data = Hex_To_Bytes(value)
                    Dim plain = aes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length)
                    Return New UTF8Encoding(False, True).GetString(plain)
                End Using
            Catch
                Return value
            End Try
        End Function
#End Region

#Region "tables"
        ''' <summary>Creates each listed table (CREATE TABLE IF NOT EXISTS).</summary>
        Public Function TableCreate(conn As MySqlConnection, tables As List(Of clsVarSetup.CreateTableRecord)) As Boolean
            Dim ok = True
            For Each t In tables
                ok = TableCreate(conn, t.Template, t.DBName, t.TableName) And ok
            Next
            Return ok
        End Function

        ''' <summary>Creates table in dbName: LIKE template when given, else from its statement in BasePath\Tables.sql.</summary>
        Public Function TableCreate(conn As MySqlConnection, template As String, dbName As String, table As String) As Boolean
            Dim sql As String
            If template <> "" Then
                sql = "CREATE TABLE IF NOT EXISTS `" & table & "` LIKE `" & template & "`"
            Else
                sql = TableDdl(table)
                If sql = "" Then
                    Report("TableCreate", table, New FileNotFoundException("No CREATE TABLE for " & table & " in Tables.sql"))
                    Return False
                End If
            End If
            Return My_EXECUTE(conn, sql, dbName) >= 0
        End Function

        ''' <summary>The statement "CREATE TABLE IF NOT EXISTS table (...);" of Tables.sql, "" if absent.</summary>
        Public Function TableDdl(table As String) As String
            Dim file = Path.Combine(BasePath, "Tables.sql")
            If Not IO.File.Exists(file) Then file = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Tables.sql")
            If Not IO.File.Exists(file) Then Return ""
            Dim ddl = IO.File.ReadAllText(file)
            Dim m = Regex.Match(ddl, "CREATE\s+TABLE\s+IF\s+NOT\s+EXISTS\s+`?" & Regex.Escape(table.ToLower()) & "`?\s*\(.*?;[ \t]*(\r?\n|$)",
                                                        RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Return If(m.Success, m.Value.Trim(), "")
        End Function

        ''' <summary>Does table exist in dbName; with create and a template, makes it LIKE the template first.</summary>
        Public Function TableExist(conn As MySqlConnection, template As String, dbName As String, table As String, Optional create As Boolean = False) As Boolean
            Dim dt = My_SELECT(conn, "SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = @db AND table_name = @t", "", "@db", dbName, "@t", table)
            Dim found = dt.Rows.Count > 0 AndAlso CLng(dt.Rows(0)(0)) > 0
            If Not found AndAlso create AndAlso template <> "" Then found = TableCreate(conn, template, dbName, table)
            Return found
        End Function

        ''' <summary>Does table exist in dbName on the hospital server.</summary>
        Public Function TableExists(dbName As String, table As String) As Boolean
            Return TableExist(DbConnection, "", dbName, table, False)
        End Function

        ''' <summary>The history table of a chart: "d"/"hd" & the chart's thousand rounded up, eight digits (a non-numeric chart as it is).</summary>
        Public Function HistoryTableNameSeek(chart As String, Optional hanbang As Boolean = False) As String
            Dim name As String = chart
            If IsNumeric(chart) Then name = Format(((CLng(chart) \ 1000) + 1) * 1000, "00000000")
            Return If(hanbang, "hd", "d") & name
        End Function
#End Region

#Region "session"
        ''' <summary>True (and brought to the front) if a form of that name is open.</summary>
        Public Function FormActing(formName As String, Optional activate As Boolean = True) As Boolean
            For Each f As Form In Application.OpenForms
                If String.Equals(f.Name, formName, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(f.GetType().Name, formName, StringComparison.OrdinalIgnoreCase) Then
                    If activate Then
                        If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                        f.Show() : f.BringToFront() : f.Activate()
                    End If
                    Return True
                End If
            Next
            Return False
        End Function

        Private Sub EnsureLoginLog()
            My_EXECUTE(DbConnection, "CREATE TABLE IF NOT EXISTS loginlog (ll_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, ll_user VARCHAR(30) NOT NULL DEFAULT '', " &
                       "ll_name VARCHAR(100) NOT NULL DEFAULT '', ll_prog VARCHAR(100) NOT NULL DEFAULT '', ll_pc VARCHAR(100) NOT NULL DEFAULT '', " &
                       "ll_indate VARCHAR(14) NOT NULL DEFAULT '', ll_outdate VARCHAR(14) NOT NULL DEFAULT '') DEFAULT CHARSET=utf8mb4", WSREC.DBDir)
        End Sub

        ''' <summary>Writes a login row into loginlog (made if missing) and returns its id.</summary>
        Public Function LoginLogInsert(user As clsVarSetup.userRecord, prog As String) As Integer
            EnsureLoginLog()
            Dim id As Long
            Execute(DbConnection, "INSERT INTO loginlog (ll_user, ll_name, ll_prog, ll_pc, ll_indate) VALUES (@u, @n, @p, @pc, DATE_FORMAT(NOW(),'%Y%m%d%H%i%s'))",
                    WSREC.DBDir, id, {"@u", If(user.ID, ""), "@n", If(user.Name, ""), "@p", If(prog, ""), "@pc", Environment.MachineName})
            Return CInt(id)
        End Function

        ''' <summary>Stamps the logout time on the login row.</summary>
        Public Sub LoginLogInsert_Out(logAuto As Integer, user As clsVarSetup.userRecord, prog As String)
            EnsureLoginLog()
            My_EXECUTE_P(DbConnection, "UPDATE loginlog SET ll_outdate = DATE_FORMAT(NOW(),'%Y%m%d%H%i%s') WHERE ll_auto = @a", WSREC.DBDir, "@a", logAuto)
        End Sub

        ''' <summary>Loads the user's rights on prog from authnew (a super user gets all) into aSelect…aPrint.</summary>
        Public Sub authReadFromID(ByRef user As clsVarSetup.userRecord, prog As String, Optional flag As Boolean = True)
            Dim all = UCase(user.ID & "") = "ADMINISTRATOR" OrElse UCase(user.ID & "") = "@SUPER"
            Dim r As DataRow = Nothing
            If Not all AndAlso TableExists(WSREC.DBDir, "authnew") Then
                Dim dt = My_SELECT(DbConnection, "SELECT * FROM authnew WHERE auth_user = @u AND auth_procode = @p LIMIT 1", WSREC.DBDir, "@u", If(user.ID, ""), "@p", If(prog, ""))
                If dt.Rows.Count > 0 Then r = dt.Rows(0)
            End If
            Dim one = Function(col As String) If(all OrElse (r IsNot Nothing AndAlso (r(col) & "" = "1" OrElse UCase(r(col) & "") = "YES")), "1", "0")
            user.aSelect = one("auth_select") : user.aInsert = one("auth_insert") : user.aUpdate = one("auth_update")
            user.aDelete = one("auth_delete") : user.aPrint = one("auth_print")
        End Sub

        ''' <summary>Loads the plug-in dllFile from the program folder and creates its class whose name ends with className.</summary>
        Public Function DllReflection(dllFile As String, className As String) As Object
            Try
                Dim asm = Assembly.LoadFrom(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dllFile))
                Dim t = asm.GetTypes().FirstOrDefault(Function(x) x.Name = className OrElse x.FullName.EndsWith("." & className) OrElse x.FullName.EndsWith(className))
                If t Is Nothing Then Throw New TypeLoadException(className & " not found in " & dllFile)
                Return Activator.CreateInstance(t)
            Catch ex As Exception
                Report("DllReflection", dllFile & " " & className, ex)
                Return Nothing
            End Try
        End Function
#End Region

#Region "ui"
        ''' <summary>Message box: icon 1 = information (question with Yes/No), 2 = warning with the second button as default.</summary>
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As Integer = 1, Optional caption As String = "") As DialogResult
            If MsgAnswer IsNot Nothing Then Return MsgAnswer(text, buttons, icon, caption)
            Dim ic = If(icon = 2, MessageBoxIcon.Warning, If(buttons = MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxIcon.Question))
            Dim def = If(icon = 2 AndAlso buttons <> MessageBoxButtons.OK, MessageBoxDefaultButton.Button2, MessageBoxDefaultButton.Button1)
            Return MessageBox.Show(text, If(caption = "", If(ProgName = "", "알림", ProgName), caption), buttons, ic, def)
        End Function

        ''' <summary>WM_CLOSE (&amp;H10) closes the form with that handle; other messages do nothing here.</summary>
        Public Function SendMessage(hWnd As Object, wMsg As Integer, wParam As Object, lParam As Object) As Integer
            If wMsg = &H10 AndAlso hWnd IsNot Nothing Then
                Dim f = TryCast(Control.FromHandle(New IntPtr(CLng(hWnd))), Form)
                If f IsNot Nothing Then f.Close()
            End If
            Return 0
        End Function

        ''' <summary>Does nothing here (no Win32).</summary>
        Public Function LockWindowUpdate(hWnd As Object) As Boolean
            Return True
        End Function

        ''' <summary>Drops the line breaks the Enter key left at the end of a text box.</summary>
        Public Sub Text_Return(txt As TextBox)
            If txt IsNot Nothing Then txt.Text = txt.Text.TrimEnd(ControlChars.Cr, ControlChars.Lf)
        End Sub

        ''' <summary>Lines "kind|name|container|width|height|windowState|splitter|dock|sheet!col,w@col,w#…|sheet/zoom&lt;TAB&gt;…" for the form,
        ''' its docked controls, split containers and spreads (the format FrmSkcode reads back).</summary>
        Public Sub ControlsSize_MakeCollection(form As Form, ByRef coll As Specialized.StringCollection)
            coll = New Specialized.StringCollection
            Dim sz = If(form.WindowState = FormWindowState.Normal, form.Size, form.RestoreBounds.Size)
            coll.Add(String.Join("|", "Form", form.Name, form.Name, sz.Width, sz.Height, CInt(form.WindowState), "", "", "", ""))
            AddControls(form, coll)
        End Sub

        Private Sub AddControls(parent As Control, coll As Specialized.StringCollection)
            For Each c As Control In parent.Controls
                Dim isSpread = c.GetType().Name = "FpSpread"
                Dim split = TryCast(c, SplitContainer)
                If c.Name <> "" AndAlso (c.Dock <> DockStyle.None OrElse isSpread OrElse split IsNot Nothing) Then
                    Dim container = TryCast(parent.GetContainerControl(), Control)
                    Dim cols = "", zooms = ""
                    If isSpread Then SpreadLayout(c, cols, zooms)
                    coll.Add(String.Join("|", If(isSpread, "Spread", "Control"), c.Name, If(container?.Name, ""), c.Width, c.Height, 0,
                                         If(split IsNot Nothing, CStr(split.SplitterDistance), ""), CInt(c.Dock), cols, zooms))
                End If
                If c.HasChildren AndAlso Not isSpread Then AddControls(c, coll)
            Next
        End Sub

        Private Sub SpreadLayout(spr As Object, ByRef cols As String, ByRef zooms As String)
            Try
                Dim sheets As New List(Of String), zs As New List(Of String)
                For i = 0 To CInt(spr.Sheets.Count) - 1
                    Dim sh = spr.Sheets(i)
                    Dim parts As New List(Of String)
                    For c = 0 To CInt(sh.ColumnCount) - 1
                        Dim tag = sh.Columns(c).Tag & ""
                        If tag <> "" Then parts.Add(tag & "," & CInt(sh.Columns(c).Width))
                    Next
                    sheets.Add(sh.SheetName & "!" & String.Join("@", parts))
                    zs.Add(sh.SheetName & "/" & CSng(sh.ZoomFactor).ToString(Globalization.CultureInfo.InvariantCulture))
                Next
                cols = String.Join("#", sheets) : zooms = String.Join(vbTab, zs)
            Catch
            End Try
        End Sub

        Private Function LayoutFile(key As String) As String
            Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "pelnodex", "layout")
            Directory.CreateDirectory(dir)
            For Each ch In Path.GetInvalidFileNameChars()
                key = key.Replace(ch, "_"c)
            Next
            Return Path.Combine(dir, key & ".txt")
        End Function

        ''' <summary>Saves the form's size and its docked controls' sizes and splitters under key (per Windows user).</summary>
        Public Sub SaveLayout(form As Form, key As String)
            Dim coll As Specialized.StringCollection = Nothing
            ControlsSize_MakeCollection(form, coll)
            File.WriteAllLines(LayoutFile(key), coll.Cast(Of String)(), Encoding.UTF8)
        End Sub

        ''' <summary>Forgets the layout saved under key.</summary>
        Public Sub ClearLayout(form As Form, key As String)
            Dim f = LayoutFile(key)
            If File.Exists(f) Then File.Delete(f)
        End Sub

        ''' <summary>Puts back the layout saved under key, if any.</summary>
        Public Sub LoadLayout(form As Form, key As String)
            Dim f = LayoutFile(key)
            If Not File.Exists(f) Then Return
            For Each line In File.ReadAllLines(f, Encoding.UTF8)
                Dim p = line.Split("|"c)
                If p.Length < 8 Then Continue For
                Dim w = CInt(Val(p(3))), h = CInt(Val(p(4)))
                If p(0) = "Form" Then
                    If w > 0 AndAlso h > 0 Then form.Size = New Size(w, h)
                    If CInt(Val(p(5))) = FormWindowState.Maximized Then form.WindowState = FormWindowState.Maximized
                    Continue For
                End If
                Dim c = form.Controls.Find(p(1), True).FirstOrDefault()
                If c Is Nothing OrElse w <= 0 OrElse h <= 0 Then Continue For
                If c.Dock <> DockStyle.None Then c.Size = New Size(w, h)
                Dim split = TryCast(c, SplitContainer)
                If split IsNot Nothing AndAlso Val(p(6)) > 0 Then
                    Try : split.SplitterDistance = CInt(Val(p(6))) : Catch : End Try
                End If
            Next
        End Sub
#End Region

#Region "values"
        ''' <summary>Element index of items, or Nothing when items is Nothing or index is out of range.</summary>
        Public Function [get](Of T)(items As IList(Of T), index As Integer) As T
            If items Is Nothing OrElse index < 0 OrElse index >= items.Count Then Return Nothing
            Return items(index)
        End Function

        Public Function Hex_To_Bytes(hex As String) As Byte()
            hex = If(hex, "").Trim()
            If hex.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then hex = hex.Substring(2)
            Dim b((hex.Length \ 2) - 1) As Byte
            For i = 0 To b.Length - 1
                b(i) = Convert.ToByte(hex.Substring(i * 2, 2), 16)
            Next
            Return b
        End Function

        ''' <summary>A SQL BLOB literal (0x…), NULL for nothing.</summary>
        Public Function Blob_To_Str(bytes As Byte()) As String
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return "NULL"
            Return "0x" & BitConverter.ToString(bytes).Replace("-", "")
        End Function

        Public Function Image2Byte(img As Image, Optional fmt As Imaging.ImageFormat = Nothing) As Byte()
            If img Is Nothing Then Return Nothing
            Using ms As New MemoryStream
                img.Save(ms, If(fmt, Imaging.ImageFormat.Png))
                Return ms.ToArray()
            End Using
        End Function

        ''' <summary>An image from bytes (or a hex string); Nothing when empty or not an image.</summary>
        Public Function ImgLoad(bytes As Object) As Image
            Dim b As Byte() = Nothing
            If TypeOf bytes Is Byte() Then
                b = CType(bytes, Byte())
            ElseIf TypeOf bytes Is String AndAlso CStr(bytes) <> "" Then
                Try : b = Hex_To_Bytes(CStr(bytes)) : Catch : End Try
            End If
            If b Is Nothing OrElse b.Length = 0 Then Return Nothing
            Try
                Using ms As New MemoryStream(b)
                    Return New Bitmap(Image.FromStream(ms))
                End Using
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>Writes the bytes to path as they are.</summary>
        Public Sub BlobToFile(bytes As Object, path As String)
            Dim dir = IO.Path.GetDirectoryName(path)
            If dir <> "" Then Directory.CreateDirectory(dir)
            File.WriteAllBytes(path, If(TryCast(bytes, Byte()), New Byte() {}))
        End Sub

        ''' <summary>yyyyMMdd (or any date text) as a Date, else fallback.</summary>
        Public Function getDate(ymd As String, Optional fallback As Date = Nothing) As Date
            Dim d As Date
            ymd = Trim(ymd & "")
            If Date.TryParseExact(ymd, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return d
            If ymd <> "" AndAlso IsDate(ymd) Then Return CDate(ymd)
            Return fallback
        End Function

        Public Function GetOnlyNumber(s As String) As String
            Return New String(If(s, "").Where(Function(ch) ch >= "0"c AndAlso ch <= "9"c).ToArray())
        End Function

        ''' <summary>Format(Val(value), fmt), "" for a blank value.</summary>
        Public Function sFormat(value As String, fmt As String) As String
            If Trim(value & "") = "" Then Return ""
            Return Format(Val(value), fmt)
        End Function

        ''' <summary>Full age on ymd from a resident number (7th digit gives the century).</summary>
        Public Function NaiGaesan(ymd As String, jumin As String) As String
            Dim j = GetOnlyNumber(jumin)
            If j.Length < 7 Then Return ""
            Dim century As Integer
            Select Case j(6)
                Case "1"c, "2"c, "5"c, "6"c : century = 1900
                Case "3"c, "4"c, "7"c, "8"c : century = 2000
                Case Else : century = 1800
            End Select
            Dim birth = (century + CInt(j.Substring(0, 2))).ToString() & j.Substring(2, 4)
            Dim on_ = GetOnlyNumber(ymd)
            If on_.Length < 8 Then on_ = Format(Date.Today, "yyyyMMdd")
            Dim age = CInt(on_.Substring(0, 4)) - CInt(birth.Substring(0, 4))
            If on_.Substring(4, 4) < birth.Substring(4, 4) Then age -= 1
            Return Math.Max(age, 0).ToString()
        End Function

        ''' <summary>True if the text holds Hangul.</summary>
        Public Function isKorean(s As String) As Boolean
            Return If(s, "").Any(Function(ch) (ch >= ChrW(&HAC00) AndAlso ch <= ChrW(&HD7A3)) OrElse (ch >= ChrW(&H1100) AndAlso ch <= ChrW(&H11FF)) OrElse (ch >= ChrW(&H3130) AndAlso ch <= ChrW(&H318F)))
        End Function

        ''' <summary>The business site of the doctor row valid on ymd ("01" if none).</summary>
        Public Function DoctorSaupSeek3(jinchal As String, ymd As String) As String
            Dim saup = clsKicho.GetDoctorInfo(jinchal, ymd, New String() {"doctor_saup"}).saup
            Return If(Trim(saup & "") = "", "01", saup)
        End Function

        ''' <summary>The patient's name for a chart (table wj), else s.</summary>
        Public Function cSunameSeek(chart As String, s As String) As String
            Dim dt = My_SELECT(DbConnection, "SELECT wj_suname FROM wj WHERE wj_chart = @c LIMIT 1", WSREC.DBDir, "@c", If(chart, ""))
            If dt.Rows.Count > 0 AndAlso Trim(dt.Rows(0)(0) & "") <> "" Then Return Trim(dt.Rows(0)(0) & "")
            Return s
        End Function

        ''' <summary>Reloads the cached baselist (BaseListR).</summary>
        Public Sub BaseListDataRead()
            BaseListR.Reload()
        End Sub
#End Region
    End Module
End Namespace
