' Stand-in for the maker's shared library pelnodexModCommon (called as cspModCommon too): the data classes that read
' the hospital database (baselist, it, sk/hsk, d########, js yyyyMM, member, doctor) and the change log.
' Written from the callers in src/. Every GetModel/GetList takes a WHERE tail starting with "AND …", used as given;
' the models' members are the column names without the table prefix, and "nothing found" gives an empty model.
Imports System.Reflection
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexVarSetup

Namespace pelnodexModCommon
    ''' <summary>Maps rows to models: column "xx_name" fills member "name" (case ignored); String members start as "".</summary>
    Public Module DataMap
        Private Function Members(t As Type) As IEnumerable(Of MemberInfo)
            Return t.GetMembers(BindingFlags.Public Or BindingFlags.Instance).Where(Function(m) m.MemberType = MemberTypes.Field OrElse (m.MemberType = MemberTypes.Property AndAlso CType(m, PropertyInfo).CanWrite))
        End Function

        Private Function MemberType(m As MemberInfo) As Type
            Return If(TypeOf m Is FieldInfo, CType(m, FieldInfo).FieldType, CType(m, PropertyInfo).PropertyType)
        End Function

        Private Sub SetMember(m As MemberInfo, o As Object, v As Object)
            If TypeOf m Is FieldInfo Then CType(m, FieldInfo).SetValue(o, v) Else CType(m, PropertyInfo).SetValue(o, v)
        End Sub

        ' A boxed Structure is held as ValueType: VB copies a boxed value whenever it is passed on as Object,
        ' which would lose the fields set on it.
        Private Sub Assign(m As MemberInfo, obj As Object, box As ValueType, v As Object)
            If box IsNot Nothing Then CType(m, FieldInfo).SetValue(box, v) Else SetMember(m, obj, v)
        End Sub

        ''' <summary>A new model whose String members are "".</summary>
        Public Function Empty(Of T As New)() As T
            Return Fill(Of T)(Nothing)
        End Function

        ''' <summary>A model from row (Nothing gives the empty model).</summary>
        Public Function Fill(Of T As New)(row As DataRow) As T
            Dim box As ValueType = Nothing, obj As Object = Nothing
            If GetType(T).IsValueType Then box = CType(CObj(New T), ValueType) Else obj = New T
            Dim ms = Members(GetType(T)).ToList()
            For Each m In ms
                If MemberType(m) Is GetType(String) Then Assign(m, obj, box, "")
            Next
            If row IsNot Nothing Then
                For Each col As DataColumn In row.Table.Columns
                    Dim name = col.ColumnName
                    Dim m = ms.FirstOrDefault(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                    If m Is Nothing AndAlso name.Contains("_") Then
                        Dim shortName = name.Substring(name.IndexOf("_"c) + 1)
                        m = ms.FirstOrDefault(Function(x) String.Equals(x.Name, shortName, StringComparison.OrdinalIgnoreCase))
                    End If
                    If m Is Nothing Then Continue For
                    Dim v = row(col)
                    Dim mt = MemberType(m)
                    If mt Is GetType(String) Then
                        If TypeOf v Is Byte() Then Continue For
                        Assign(m, obj, box, If(IsDBNull(v), "", Convert.ToString(v)))
                    ElseIf mt Is GetType(Byte()) Then
                        Assign(m, obj, box, TryCast(v, Byte()))
                    ElseIf Not IsDBNull(v) Then
                        Assign(m, obj, box, Convert.ChangeType(v, mt))
                    End If
                Next
            End If
            Return If(box IsNot Nothing, CType(CObj(box), T), CType(obj, T))
        End Function

        Public Function FillList(Of T As New)(dt As DataTable) As List(Of T)
            Return dt.Rows.Cast(Of DataRow)().Select(Function(r) Fill(Of T)(r)).ToList()
        End Function

        Public Function First(Of T As New)(dt As DataTable) As T
            Return If(dt.Rows.Count > 0, Fill(Of T)(dt.Rows(0)), Empty(Of T)())
        End Function

        ''' <summary>SELECT columns FROM table WHERE 1=1 tail, in dbName on the hospital server.</summary>
        Public Function SelectTail(dbName As String, table As String, columns As String, tail As String) As DataTable
            If Trim(columns & "") = "" Then columns = "*"
            Return My_SELECT(DbConnection, "SELECT " & columns & " FROM `" & table & "` WHERE 1=1 " & tail, dbName)
        End Function
    End Module

#Region "baselist"
    ''' <summary>The shared settings table baselist(bl_gubun, bl_code, …); codes compare case-insensitively.</summary>
    Public Class clsBaseList
        Public Shared Function Exists(gubun As String, code As String) As Boolean
            Dim dt = My_SELECT(DbConnection, "SELECT COUNT(*) FROM baselist WHERE LOWER(bl_gubun) = LOWER(@g) AND LOWER(bl_code) = LOWER(@c)", WSREC.DBDir, "@g", If(gubun, ""), "@c", If(code, ""))
            Return dt.Rows.Count > 0 AndAlso CLng(dt.Rows(0)(0)) > 0
        End Function

        Public Shared Sub Replace(gubun As String, code As String, Optional myung As String = "", Optional etc1 As String = "")
            Delete(gubun, code)
            My_EXECUTE_P(DbConnection, "INSERT INTO baselist (bl_gubun, bl_code, bl_myung, bl_etc1) VALUES (@g, @c, @m, @e)", WSREC.DBDir, "@g", If(gubun, ""), "@c", If(code, ""), "@m", If(myung, ""), "@e", If(etc1, ""))
        End Sub

        Public Shared Sub Delete(gubun As String, code As String)
            My_EXECUTE_P(DbConnection, "DELETE FROM baselist WHERE LOWER(bl_gubun) = LOWER(@g) AND LOWER(bl_code) = LOWER(@c)", WSREC.DBDir, "@g", If(gubun, ""), "@c", If(code, ""))
        End Sub
    End Class

    ''' <summary>baselist read once and kept (BaseListDataRead reloads it); changes go to the table and the cache.</summary>
    Public Class BaseListR
        Private Shared _keys As HashSet(Of String)

        Private Shared Function Key(gubun As String, code As String) As String
            Return (gubun & "").ToLowerInvariant() & "|" & (code & "").ToLowerInvariant()
        End Function

        Private Shared ReadOnly Property Keys As HashSet(Of String)
            Get
                If _keys Is Nothing Then
                    Dim k As New HashSet(Of String)
                    For Each r As DataRow In My_SELECT(DbConnection, "SELECT bl_gubun, bl_code FROM baselist", WSREC.DBDir).Rows
                        k.Add(Key(r(0) & "", r(1) & ""))
                    Next
                    _keys = k
                End If
                Return _keys
            End Get
        End Property

        Public Shared Sub Reload()
            _keys = Nothing
        End Sub

        Public Shared Function Exists(gubun As String, code As String) As Boolean
            Return Keys.Contains(Key(gubun, code))
        End Function

        Public Shared Sub Replace(gubun As String, code As String)
            clsBaseList.Replace(gubun, code)
            Keys.Add(Key(gubun, code))
        End Sub

        Public Shared Sub Delete(gubun As String, code As String)
            clsBaseList.Delete(gubun, code)
            Keys.Remove(Key(gubun, code))
        End Sub

        ''' <summary>This program's settings (gubun JJM).</summary>
        Public Class 제증명
            ''' <summary>Cross out empty disease/opinion cells when printing (JJM, diagonalline).</summary>
            Public Shared ReadOnly Property diagonalLine As Boolean
                Get
                    Return Exists("JJM", "diagonalline")
                End Get
            End Property
        End Class
    End Class

    Public Class BaseListData
        Public Class 연동관련
            ''' <summary>Birth reports are sent to the government service (baselist JJM, birthinfo).</summary>
            Public Shared ReadOnly Property 출생통보연동 As Boolean
                Get
                    Return BaseListR.Exists("JJM", "birthinfo")
                End Get
            End Property
        End Class
    End Class
#End Region

#Region "admissions (it)"
    Public Class IbwonRegistry
        ''' <summary>An admission (it) and, from GetSEymd, a treatment period.</summary>
        Public Structure Itch
            Public chart As String
            Public ibYmd As String
            Public teYmd As String
            Public fymd As String
            Public bscode As String
            Public dc As String
            Public etc10 As String
            Public yuhyung As String
            Public startYmd As String
            Public endYmd As String
        End Structure

        Private Shared Function Day(ymd As String) As String
            Return If(Trim(ymd & "") = "", Format(Date.Today, "yyyyMMdd"), Trim(ymd))
        End Function

        ''' <summary>The admission of chart that covers ymd (today if ""), not cancelled.</summary>
        Private Shared Function Covering(chart As String, ymd As String) As DataTable
            Return My_SELECT(DbConnection, "SELECT * FROM it WHERE it_chart = @c AND it_ibymd <= @d AND (it_teymd = '' OR it_teymd >= @d) AND it_dc <> '1' ORDER BY it_ibymd DESC LIMIT 1",
                             WSREC.DBDir, "@c", If(chart, ""), "@d", Day(ymd))
        End Function

        ''' <summary>True if the patient is in hospital on ymd; gives the admission and discharge dates.</summary>
        Public Shared Function IbwonExists(chart As String, ymd As String, ByRef ibymd As String, ByRef teymd As String) As Boolean
            Dim dt = Covering(chart, ymd)
            If dt.Rows.Count = 0 Then Return False
            ibymd = dt.Rows(0)("it_ibymd") & "" : teymd = dt.Rows(0)("it_teymd") & ""
            Return True
        End Function

        ''' <summary>The admission covering ymd (empty if none); yuhyung is it_yuhyung if the table has it, else that of the newest insurance row (bh) by then.</summary>
        Public Shared Function GetIbwonData(chart As String, ymd As String, Optional columns As String = "*") As Itch
            Dim dt = Covering(chart, ymd)
            Dim r = First(Of Itch)(dt)
            If dt.Rows.Count > 0 AndAlso Not dt.Columns.Contains("it_yuhyung") Then
                Dim bh = My_SELECT(DbConnection, "SELECT bh_yuhyung FROM bh WHERE bh_chart = @c AND bh_chymd <= @d ORDER BY bh_chymd DESC LIMIT 1", WSREC.DBDir, "@c", If(chart, ""), "@d", Day(ymd))
                If bh.Rows.Count > 0 Then r.yuhyung = bh.Rows(0)(0) & ""
            End If
            Return r
        End Function

        ''' <summary>The treatment period around ymd: gubun "1" the admission (from it_fymd when it_etc10 = "2"),
        ''' "2" the last outpatient visit on or before ymd in the chart's history table.</summary>
        Public Shared Function GetSEymd(chart As String, ymd As String, gubun As String) As Itch
            Dim r = DataMap.Empty(Of Itch)()
            r.chart = chart
            If gubun = "1" Then
                Dim it = GetIbwonData(chart, ymd)
                If it.ibYmd <> "" Then
                    it.startYmd = If(it.etc10 = "2" AndAlso it.fymd <> "", it.fymd, it.ibYmd)
                    it.endYmd = If(it.teYmd <> "", it.teYmd, Day(ymd))
                    Return it
                End If
            Else
                Dim tbl = HistoryTableNameSeek(chart, False)
                If TableExists(WSREC.DBDir, tbl) Then
                    Dim dt = My_SELECT(DbConnection, "SELECT MAX(dd_ymd) FROM `" & tbl & "` WHERE dd_chart = @c AND dd_weibgu = '2' AND dd_ymd <= @d", WSREC.DBDir, "@c", If(chart, ""), "@d", Day(ymd))
                    If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)(0)) Then
                        r.startYmd = dt.Rows(0)(0) & "" : r.endYmd = r.startYmd
                    End If
                End If
            End If
            Return r
        End Function
    End Class

    Public Class ItModel
        Public chart, ibymd, teymd, fymd, bscode, dc, etc10 As String
    End Class

    Public Class ItData
        ''' <summary>The first it row matching the tail.</summary>
        Public Shared Function GetModel(columns As String, whereAnd As String) As ItModel
            Return First(Of ItModel)(SelectTail(WSREC.DBDir, "it", columns, whereAnd))
        End Function

        Public Shared Function GetList(columns As String, whereAnd As String) As List(Of ItModel)
            Return FillList(Of ItModel)(SelectTail(WSREC.DBDir, "it", columns, whereAnd))
        End Function
    End Class
#End Region

#Region "disease codes, history, treatment rows"
    Public Class SkModel
        Public code, ymd, kormyung, engmyung, kwamok, imperfect, etc1 As String
    End Class

    ''' <summary>The disease-code master sk (hsk for 한방).</summary>
    Public Class SkData
        Public Shared Function GetModel(table As String, columns As String, whereAnd As String) As SkModel
            Return First(Of SkModel)(SelectTail(WSREC.DBDir, table, columns, whereAnd))
        End Function

        Public Shared Function GetList(table As String, columns As String, whereAnd As String) As List(Of SkModel)
            Return FillList(Of SkModel)(SelectTail(WSREC.DBDir, table, columns, whereAnd))
        End Function
    End Class

    ''' <summary>A row of a patient's disease history (d######## / hd########).</summary>
    Public Class DdModel
        Public Property saup As String = ""
        Public Property weibgu As String = ""
        Public Property chart As String = ""
        Public Property yuhyung As String = ""
        Public Property ymd As String = ""
        Public Property jinchal As String = ""
        Public Property gubun As String = ""
        Public Property dup As String = ""
        Public Property code As String = ""
        Public Property myung As String = ""
        Public Property gyobu As String = ""
    End Class

    Public Class DdData
        Public Shared Function GetList(table As String, columns As String, whereAnd As String) As List(Of DdModel)
            Return FillList(Of DdModel)(SelectTail(WSREC.DBDir, table, columns, whereAnd))
        End Function

        Public Shared Function GetModel(table As String, columns As String, whereAnd As String) As DdModel
            Return First(Of DdModel)(SelectTail(WSREC.DBDir, table, columns, whereAnd))
        End Function
    End Class

    ''' <summary>Treatment rows js yyyyMM in the database JinryoDir/MisDir &amp; site.</summary>
    Public Class JsData
        Public Shared Function GetModel(dbName As String, table As String, columns As String, whereAnd As String) As jsRecord
            Return First(Of jsRecord)(SelectTail(dbName, table, columns, whereAnd))
        End Function

        Public Shared Function GetList(dbName As String, table As String, columns As String, whereAnd As String) As List(Of jsRecord)
            Return FillList(Of jsRecord)(SelectTail(dbName, table, columns, whereAnd))
        End Function
    End Class

    ''' <summary>Reads a chart's treatment rows over a period from the monthly js tables of one site.</summary>
    Public Class JsRead
        Private _charts As String() = New String() {}
        Private _columns As String = "*"
        Private _saup As String = ""
        Private _weibgu As String = ""
        Private _han As Boolean

        ''' <summary>The charts the reader may be asked for (GetList also takes any other).</summary>
        Public Sub SetCodeArray(codes As String())
            _charts = If(codes, New String() {})
        End Sub

        Public Sub SetFromQuery(columns As String)
            _columns = If(Trim(columns & "") = "", "*", columns)
        End Sub

        ''' <summary>The site, in/outpatient ("1"/"2") and 한방 (MisDir) or not (JinryoDir).</summary>
        Public Sub SetVariables(saup As String, weibgu As String, han As Boolean)
            _saup = If(saup, "") : _weibgu = If(weibgu, "") : _han = han
        End Sub

        Public Function GetList(chart As String, yuhyung As String, symd As String, eymd As String) As List(Of jsRecord)
            Dim result As New List(Of jsRecord)
            Dim db = If(_han, WSREC.MisDir, WSREC.JinryoDir) & _saup
            Dim d = getDate(symd, Date.Today), last = getDate(eymd, d)
            Dim month = New Date(d.Year, d.Month, 1)
            While month <= last
                Dim tbl = "js" & Format(month, "yyyyMM")
                If TableExists(db, tbl) Then
                    Dim dt = My_SELECT(DbConnection, "SELECT " & _columns & " FROM `" & tbl & "` WHERE js_chart = @c AND js_yuhyung = @y AND js_ymd >= @s AND js_ymd <= @e ORDER BY js_ymd, js_dup",
                                       db, "@c", If(chart, ""), "@y", If(yuhyung, ""), "@s", Format(d, "yyyyMMdd"), "@e", Format(last, "yyyyMMdd"))
                    result.AddRange(FillList(Of jsRecord)(dt))
                End If
                month = month.AddMonths(1)
            End While
            Return result
        End Function
    End Class
#End Region

#Region "users, doctors, institutions"
    Public Class MemberModel
        Public id, name, bu, jinchal, jungji, part As String
    End Class

    Public Class MemberData
        Public Shared Function GetModel(userId As String, columns As String, Optional whereAnd As String = "") As MemberModel
            If Trim(columns & "") = "" Then columns = "*"
            Return First(Of MemberModel)(My_SELECT(DbConnection, "SELECT " & columns & " FROM member WHERE user_id = @id " & whereAnd, WSREC.DBDir, "@id", If(userId, "")))
        End Function
    End Class

    Public Class DoctorModel
        Public code, ymd, jungji, saup, jong, name, myung, meonheo, kwamok, kind, etc4, etc5 As String
    End Class

    ''' <summary>Doctor data (table doctor): the row valid on a date, its signature and seal pictures.</summary>
    Public Class clsKicho
        Private Shared Function Valid(jinchal As String, ymd As String, columns As String) As DataTable
            If Trim(ymd & "") = "" Then ymd = Format(Date.Today, "yyyyMMdd")
            Return My_SELECT(DbConnection, "SELECT " & columns & " FROM doctor WHERE doctor_code = @c AND doctor_ymd <= @d AND (doctor_jungji = '' OR doctor_jungji >= @d) ORDER BY doctor_ymd DESC LIMIT 1",
                             WSREC.DBDir, "@c", If(jinchal, ""), "@d", ymd)
        End Function

        Public Shared Function GetDoctorInfo(jinchal As String, ymd As String, Optional columns As String() = Nothing) As DoctorModel
            Dim cols = If(columns Is Nothing OrElse columns.Length = 0, "*", String.Join(", ", columns))
            Return First(Of DoctorModel)(Valid(jinchal, ymd, cols))
        End Function

        ''' <summary>The doctor's signature (doctor_sign), Nothing if none.</summary>
        Public Shared Function getDoctorSign(jinchal As String, ymd As String) As Image
            Dim dt = Valid(jinchal, ymd, "doctor_sign")
            Return If(dt.Rows.Count > 0, ImgLoad(dt.Rows(0)(0)), Nothing)
        End Function

        ''' <summary>The doctor's seal (doctor_jik, when the table has that column), Nothing if none.</summary>
        Public Shared Function getDoctorJik(jinchal As String, ymd As String) As Image
            Dim cols = My_SELECT(DbConnection, "SELECT COUNT(*) FROM information_schema.columns WHERE table_schema = @db AND table_name = 'doctor' AND column_name = 'doctor_jik'", "", "@db", WSREC.DBDir)
            If cols.Rows.Count = 0 OrElse CLng(cols.Rows(0)(0)) = 0 Then Return Nothing
            Dim dt = Valid(jinchal, ymd, "doctor_jik")
            Return If(dt.Rows.Count > 0, ImgLoad(dt.Rows(0)(0)), Nothing)
        End Function
    End Class

    ''' <summary>A medical institution, as the institution search hands it back.</summary>
    Public Class DpModel
        Public Property yoyangkiho As String = ""
        Public Property myung As String = ""
        Public Property address As String = ""
        Public Property telno As String = ""
    End Class
#End Region

#Region "change log"
    Public Enum SaveLogKind
        Insert
        Update
        Delete
        UpdateLogNormal
        UpdateLogModify
        제증명저장
    End Enum

    ''' <summary>Copies the rows a change touches into the log table cslog (made if missing), one log row per row.</summary>
    Public Class CsLog
        Public Shared Sub Save(dbName As String, table As String, kind As SaveLogKind, userId As String, whereAnd As String)
            My_EXECUTE(DbConnection, "CREATE TABLE IF NOT EXISTS cslog (log_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY, log_date VARCHAR(14) NOT NULL DEFAULT '', " &
                       "log_user VARCHAR(30) NOT NULL DEFAULT '', log_prog VARCHAR(100) NOT NULL DEFAULT '', log_table VARCHAR(100) NOT NULL DEFAULT '', " &
                       "log_kind VARCHAR(30) NOT NULL DEFAULT '', log_where VARCHAR(1000) NOT NULL DEFAULT '', log_data LONGTEXT) DEFAULT CHARSET=utf8mb4", dbName)
            Dim dt = My_SELECT(DbConnection, "SELECT * FROM `" & table & "` WHERE 1=1 " & whereAnd, dbName)
            Dim rows = dt.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(vbTab, dt.Columns.Cast(Of DataColumn)().Select(
                Function(c) c.ColumnName & "=" & If(TypeOf r(c) Is Byte(), Blob_To_Str(CType(r(c), Byte())), Convert.ToString(r(c)))))).ToList()
            If rows.Count = 0 Then rows.Add("")
            For Each rowText In rows
                My_EXECUTE_P(DbConnection, "INSERT INTO cslog (log_date, log_user, log_prog, log_table, log_kind, log_where, log_data) VALUES (DATE_FORMAT(NOW(),'%Y%m%d%H%i%s'), @u, @p, @t, @k, @w, @d)",
                             dbName, "@u", If(userId, ""), "@p", ProgName, "@t", table, "@k", kind.ToString(), "@w", Trim(whereAnd & ""), "@d", rowText)
            Next
        End Sub
    End Class
#End Region
End Namespace
