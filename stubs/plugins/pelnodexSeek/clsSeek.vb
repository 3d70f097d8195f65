' Stand-in for the maker's plug-in DLL pelnodexSeek.dll, class clsSeek: the hospital system's look-up dialogs that the
' program loads with DllReflection("pelnodexSeek.dll", "clsSeek") and calls late-bound. Each one searches the hospital
' database (WSREC.DBDir), lets the user pick, and hands the pick back through the ByRef arguments in the shape the callers
' cut up; a cancelled search hands back "".
Public Class clsSeek

    ' Patient search. Mode "수진자명": by name or chart number; mode "보험유형": among the patients that have the insurance
    ' type that comes in through result ("05", "07", …). result = chart(8) + insurance type(2) + name.
    Public Sub InjukSearch(wsrec As Object, conn As MySqlConnection, mode As String, ByRef result As String, Optional text As String = "")
        Dim kind = If(mode = "보험유형", Trim(result & ""), "")
        Dim db = SeekDb.Db(wsrec)
        Dim find = Function(t As String) SeekDb.Rows(conn,
            "SELECT w.wj_chart AS `차트번호`, IFNULL(b.bh_yuhyung, '') AS `유형`, w.wj_suname AS `수진자명`, w.wj_birthday AS `생년월일`," &
            " IFNULL(MAX(b.bh_chymd), '') AS `자격일자`, w.wj_hptel AS `연락처` FROM " & db & "wj w LEFT JOIN " & db & "bh b ON b.bh_chart = w.wj_chart" &
            " WHERE (w.wj_suname LIKE @p0 OR w.wj_chart LIKE @p1) AND (@p2 = '' OR b.bh_yuhyung = @p2)" &
            " GROUP BY w.wj_chart, b.bh_yuhyung ORDER BY w.wj_suname, w.wj_chart, MAX(b.bh_chymd) DESC LIMIT 500", "%" & t & "%", t & "%", kind)
        Dim title = If(kind = "", "수진자 검색", "수진자 검색 (보험유형 " & kind & ")")
        Dim rows = New PickDialog(title, "수진자명/차트번호", find, False, text).Pick()
        result = ""
        If rows.Count = 0 Then Return
        Dim r = rows(0)
        result = CStr(r("차트번호")).PadRight(8) & CStr(r("유형")).PadRight(2) & CStr(r("수진자명"))
    End Sub

    ' Disease-code search in sk ("Y", western) or hsk ("H", oriental medicine), among the codes valid on ymd (today when
    ' empty). code and name get the pick; name is the English name when english is set (the Korean one when it has none).
    Public Sub SkSearch(wsrec As Object, conn As MySqlConnection, kind As String, ByRef code As String, ByRef name As String,
                        Optional ymd As String = "", Optional text As String = "", Optional english As Boolean = False)
        Dim tbl = SeekDb.Db(wsrec) & If(UCase(kind) = "H", "hsk", "sk")
        Dim day = If(Trim(ymd) = "", SeekDb.Today(), Trim(ymd))
        Dim find = Function(t As String) SeekDb.Rows(conn,
            "SELECT s.sk_code AS `상병코드`, s.sk_kormyung AS `한글명`, s.sk_engmyung AS `영문명` FROM " & tbl & " s" &
            " WHERE s.sk_ymd = (SELECT MAX(x.sk_ymd) FROM " & tbl & " x WHERE x.sk_code = s.sk_code AND x.sk_ymd <= @p0)" &
            " AND (s.sk_etc1 = '' OR s.sk_etc1 >= @p0) AND (s.sk_code LIKE @p1 OR s.sk_kormyung LIKE @p2 OR s.sk_engmyung LIKE @p2)" &
            " ORDER BY s.sk_code LIMIT 500", day, t & "%", "%" & t & "%")
        Dim rows = New PickDialog(If(UCase(kind) = "H", "한방 상병 검색", "상병 검색"), "상병코드/상병명", find, False, text).Pick()
        code = "" : name = ""
        If rows.Count = 0 Then Return
        code = CStr(rows(0)("상병코드"))
        If code.Length > 3 Then code = code.Insert(3, ".") ' in the form the program writes codes (FrmSkcode.MakeSkCode)
        name = CStr(rows(0)("한글명"))
        If english AndAlso Trim(CStr(rows(0)("영문명"))) <> "" Then name = CStr(rows(0)("영문명"))
    End Sub

    ' Item-code search (surgery codes, item group "0821") in yj; code gets the picked ys_code.
    Public Sub YsSearch(wsrec As Object, conn As MySqlConnection, field As String, group As String, ByRef code As String)
        Dim db = SeekDb.Db(wsrec)
        Dim find = Function(t As String) SeekDb.Rows(conn,
            "SELECT ys_code AS `코드`, jk_kormyung AS `명칭` FROM " & db & "yj WHERE ys_code LIKE @p0 OR jk_kormyung LIKE @p1" &
            " ORDER BY ys_code LIMIT 500", t & "%", "%" & t & "%")
        Dim rows = New PickDialog("항목 검색 (" & field & " " & group & ")", "코드/명칭", find).Pick()
        code = If(rows.Count = 0, "", CStr(rows(0)("코드")))
    End Sub

    ' Medical-institution search: the hospital's business sites (kwasurec). The pick goes into dp (code, name, address,
    ' telephone); True when one was picked.
    Public Function DpSearch(text As String, kind As String, ByRef dp As pelnodexModCommon.DpModel) As Boolean
        Dim conn = pelnodexModCommon.modCommon.DbConnection
        Dim db = SeekDb.Db(pelnodexModCommon.modCommon.WSREC)
        Dim find = Function(t As String) SeekDb.Rows(conn,
            "SELECT ks_yoyangno AS `요양기관기호`, TRIM(CONCAT(ks_myung1, ks_myung2)) AS `기관명`, ks_address AS `주소`, ks_telno AS `전화`" &
            " FROM " & db & "kwasurec WHERE ks_yoyangno LIKE @p0 OR CONCAT(ks_myung1, ks_myung2) LIKE @p1 ORDER BY ks_saup",
            t & "%", "%" & t & "%")
        Dim rows = New PickDialog("요양기관 검색", "기관기호/기관명", find, False, text).Pick()
        If rows.Count = 0 Then Return False
        If dp Is Nothing Then dp = New pelnodexModCommon.DpModel
        dp.yoyangkiho = CStr(rows(0)("요양기관기호"))
        dp.myung = CStr(rows(0)("기관명"))
        dp.address = CStr(rows(0)("주소")) : dp.telno = CStr(rows(0)("전화"))
        Return True
    End Function

    ' Post-code and address search over the addresses the hospital database knows (patients' and the hospital's own; a
    ' patient's address that ends with its detail part wj_bunji is listed without it).
    ' post gets the post code, addr the address and addr2 the detail the user may still edit, led by a space (the caller
    ' writes addr & addr2). All three are "" when cancelled.
    Public Sub PTSearch(wsrec As Object, conn As MySqlConnection, text As String, ByRef post As String, kind As String,
                        text2 As String, ByRef addr As String, ByRef addr2 As String)
        Dim db = SeekDb.Db(wsrec)
        Dim find = Function(t As String) SeekDb.Rows(conn,
            "SELECT `우편번호`, `주소`, MIN(`상세`) AS `상세주소` FROM (" &
            "SELECT wj_post AS `우편번호`, IF(wj_bunji <> '' AND RIGHT(wj_juso, CHAR_LENGTH(wj_bunji)) = wj_bunji," &
            " TRIM(LEFT(wj_juso, CHAR_LENGTH(wj_juso) - CHAR_LENGTH(wj_bunji))), wj_juso) AS `주소`, wj_bunji AS `상세` FROM " & db & "wj WHERE wj_juso <> ''" &
            " UNION ALL SELECT ks_postno, ks_address, '' FROM " & db & "kwasurec WHERE ks_address <> '') a" &
            " WHERE `주소` LIKE @p0 OR `우편번호` LIKE @p1 GROUP BY `우편번호`, `주소` ORDER BY `주소` LIMIT 500", "%" & t & "%", t & "%")
        Dim dlg As New PickDialog("우편번호 검색", "주소/우편번호", find, False, text)
        Dim detail As New TextBox With {.Width = 420}
        dlg.Extra.Controls.AddRange({New Label With {.Text = "상세주소", .AutoSize = True, .Padding = New Padding(0, 5, 0, 0)}, detail})
        dlg.Extra.Visible = True
        AddHandler dlg.Grid.SelectionChanged, Sub()
                                                  Dim p = dlg.Picked
                                                  If p.Count > 0 Then detail.Text = CStr(p(0)("상세주소"))
                                              End Sub
        Dim rows = dlg.Pick()
        post = "" : addr = "" : addr2 = ""
        If rows.Count = 0 Then Return
        post = Replace(CStr(rows(0)("우편번호")), "-", "")
        addr = CStr(rows(0)("주소"))
        If Trim(detail.Text) <> "" Then addr2 = " " & Trim(detail.Text)
    End Sub

    ' A patient's admissions (it) and outpatient days (the per-chart history tables), to pick a treatment period.
    ' With chartFixed the list is that of the chart that comes in; when it has neither, the answer is False and no dialog
    ' opens. Without it the user searches patients by name or chart. Each row is handed back as
    ' chart(8) + insurance type(2) + start(8) + end(8): one picked row of another patient through chart; rows of the
    ' patient that came in (several when multi) through teDays. Cancelling leaves chart as it came.
    Public Function IbSearch(wsrec As Object, wksrec As Object, conn As MySqlConnection, text As String, cond As String,
                             ByRef chart As String, saup As String, text2 As String, chartFixed As Boolean,
                             ByRef teDays As String(), multi As Boolean) As Boolean
        Dim db = SeekDb.Db(wsrec)
        Dim given = Trim(Left(chart & "", 8))
        Dim cols = "SELECT i.it_chart AS `차트번호`, IFNULL((SELECT b.bh_yuhyung FROM " & db & "bh b WHERE b.bh_chart = i.it_chart" &
            " ORDER BY b.bh_chymd DESC LIMIT 1), '') AS `유형`, IFNULL(w.wj_suname, '') AS `수진자명`, '입원' AS `구분`," &
            " i.it_ibymd AS `시작일`, i.it_teymd AS `종료일` FROM " & db & "it i LEFT JOIN " & db & "wj w ON w.wj_chart = i.it_chart" &
            " WHERE i.it_dc <> '1' AND "
        Dim find As Func(Of String, DataTable)
        If chartFixed Then
            If given = "" Then Return False
            find = Function(t As String)
                       Dim dt = SeekDb.Rows(conn, cols & "i.it_chart = @p0 ORDER BY i.it_ibymd DESC", given)
                       For Each tbl In {"d", "hd"}
                           Dim name = tbl & Format(((CLng(Val(given)) \ 1000) + 1) * 1000, "00000000")
                           Try
                               dt.Merge(SeekDb.Rows(conn, "SELECT DISTINCT d.dd_chart AS `차트번호`, d.dd_yuhyung AS `유형`, IFNULL(w.wj_suname, '') AS `수진자명`," &
                                   " '외래' AS `구분`, d.dd_ymd AS `시작일`, d.dd_ymd AS `종료일` FROM " & db & "`" & name & "` d LEFT JOIN " & db &
                                   "wj w ON w.wj_chart = d.dd_chart WHERE d.dd_chart = @p0 AND d.dd_weibgu = '2' ORDER BY d.dd_ymd DESC", given))
                           Catch ex As MySqlException ' no history table for this chart range
                           End Try
                       Next
                       dt.DefaultView.Sort = "시작일 DESC"
                       Return dt
                   End Function
            If find("").Rows.Count = 0 Then Return False
        Else
            find = Function(t As String) SeekDb.Rows(conn, cols & "(w.wj_suname LIKE @p0 OR i.it_chart LIKE @p1) ORDER BY i.it_ibymd DESC LIMIT 500",
                                                     "%" & t & "%", t & "%")
        End If
        Dim dlg As New PickDialog("입퇴원/진료기간 검색", If(chartFixed, "차트번호 " & given, "수진자명/차트번호"), find,
                                  chartFixed AndAlso multi, If(chartFixed, "", given))
        If chartFixed Then dlg.Box.Enabled = False
        Dim rows = dlg.Pick()
        If rows.Count = 0 Then Return True
        Dim codes = rows.OrderBy(Function(r) CStr(r("시작일"))).Select(Function(r) CStr(r("차트번호")).PadRight(8) & CStr(r("유형")).PadRight(2) &
                                                                              CStr(r("시작일")).PadRight(8) & CStr(r("종료일"))).ToArray()
        If chartFixed AndAlso multi Then
            teDays = codes
        Else
            chart = codes(0)
        End If
        Return True
    End Function
End Class
