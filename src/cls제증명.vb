' Manages certificate forms on the hospital side. It opens the certificate-entry and
' issue-register windows, checks whether the hospital's copy of a form is behind the central
' server's, and copies forms, their layout attributes and shared attribute definitions from the
' server database into the hospital database. Every statement is built as SQL text, with values
' escaped by the class's own SqlText. Server reads use the given connection under "certification",
' while hospital reads and writes go through DbConnection against WSREC.DBDir.
' CertificationDistribution drives the sync: it lists the server's active forms, uses
' Exists_HospitalForm and Exists_HospitalFormAtrr to find stale ones, pulls shared attributes
' once, then each form body and its attributes, and finally copies 0501 permissions to 0907 when
' the hospital had no 0907 form. The shared auth helpers keep per-program permission rows in
' authnew and audit rows in authlog.
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Public Class cls제증명
    Overloads Sub Certification(ByVal usrR As pelnodexVarSetup.clsVarSetup.userRecord, _
                        Optional ByVal form As String = Nothing, _
                        Optional ByVal Chart As String = Nothing, _
                        Optional ByVal Yuhyung As String = Nothing, _
                        Optional ByVal Jinchal As String = Nothing, _
                        Optional jsList As List(Of jsRecord) = Nothing,
                        Optional jinryoYmd As String = "")

        ' When FormActing reports the certificate window is already active, nothing else in this
        ' method runs, so a second call neither reloads the form nor writes a login log.
        If Not FormActing("Frm제증명", True) Then
            Dim F = New Frm제증명
            ProgName = "제증명"
            CreateTables()
            ' CerUserRecord must be set here because authReadFromID and LoginLogInsert below both
            ' receive it. jinryoYmd is kept as shared state in mod제증명 for the window to read.
            CerUserRecord = usrR
            mod제증명.JinryoYmd = jinryoYmd
            authReadFromID(CerUserRecord, "제증명", True)
            MakeDirectory()
            ' ChogiLoad fills the window from form, Chart, Yuhyung, Jinchal and jsList before Show
            ' makes it visible. The key returned by LoginLogInsert is stored on the form only
            ' after it is shown.
            F.ChogiLoad(form, Chart, Yuhyung, Jinchal, jsList)
            F.Show()
            F.LogAuto = LoginLogInsert(CerUserRecord, "제증명")
        End If
    End Sub
    ''' <summary>
    ''' Adapter for callers that hold parallel code lists. It zips ListSkCode, ListSKMyung and
    ''' ListPart by index into jsRecord items and passes them to the first overload, with cerGubun
    ''' as that overload's form argument.
    ''' </summary>
    Overloads Sub Certification(ByVal tCon As MySqlConnection, ByVal tWSREC As pelnodexVarSetup.clsVarSetup.SuRec _
                                                    , ByVal tWKSREC() As pelnodexVarSetup.clsVarSetup.KwaSuRec _
                                                    , Optional tusrR As pelnodexVarSetup.clsVarSetup.userRecord = Nothing _
                                                    , Optional tPath As String = "" _
                                                    , Optional cerGubun As String = "" _
                                                    , Optional Chart As String = "" _
                                                    , Optional Yuhyung As String = "" _
                                                    , Optional Jinchal As String = "" _
                                                    , Optional YeonNo As String = "" _
                                                    , Optional ListSkCode As List(Of String) = Nothing,
                                                    Optional ListSKMyung As List(Of String) = Nothing,
                                                    Optional ListPart As List(Of String) = Nothing,
                                                    Optional jinryoYmd As String = Nothing)
        If Not FormActing("Frm제증명", True) Then
            ' The list is built in a Func that is invoked once, inside the call below. When
            ' ListSkCode has no items the loop bound is -1, so the body never runs and jsList
            ' stays Nothing; the first overload then receives Nothing rather than an empty list.
            ' Example: codes {"A","B"} give a bound of 1 and two records.
            Dim _fun As New Func(Of List(Of jsRecord))(Function()
                                                           Dim jsList As List(Of jsRecord) = Nothing
                                                           Dim defb As Nullable(Of Integer) = 0
                                                           For ib As Nullable(Of Integer) = defb To ListSkCode?.Count - 1
                                                               If jsList Is Nothing Then
                                                                   jsList = New List(Of jsRecord)()
                                                               End If

                                                               ' Only ListSkCode sets the loop range. The name and
                                                               ' part lists are read at the same index through
                                                               ' [get].
                                                               Dim skCode = [get](ListSkCode, ib.Value)
                                                               Dim skMyung = [get](ListSKMyung, ib.Value)
                                                               Dim Part = [get](ListPart, ib.Value)
                                                               Dim js As jsRecord = New jsRecord
                                                               js.skCode = skCode
                                                               js.skMyung = skMyung
                                                               ' The name is stored twice, in skMyung and in Etc5.
                                                               js.Etc5 = skMyung
                                                               js.Part = Part
                                                               jsList.Add(js)
                                                           Next
                                                           Return jsList
                                                       End Function)


            Certification(tusrR, cerGubun, Chart, Yuhyung, Jinchal, _fun(), jinryoYmd)
        End If
    End Sub
    ''' <summary>
    ''' Opens the issue-register window under the same FormActing guard as Certification. The
    ''' jindanlist table is created before the window is shown, and the log key is stored on the
    ''' form afterwards.
    ''' </summary>
    Overloads Sub CertificationList(ByVal tCon As MySqlConnection, ByVal tWSREC As pelnodexVarSetup.clsVarSetup.SuRec _
                                                   , ByVal tWKSREC() As pelnodexVarSetup.clsVarSetup.KwaSuRec _
                                                   , Optional tusrR As pelnodexVarSetup.clsVarSetup.userRecord = Nothing)

        If Not FormActing("Frm제증명발행대장", True) Then
            Dim F = New Frm제증명발행대장
            ProgName = "제증명"
            TableCreate(DbConnection, "", WSREC.DBDir, "jindanlist")   '제증명 발행대장에 조회내역이 있을 수 있기 때문
            F.bUsrR = tusrR
            F.Show()
            F.Logauto = LoginLogInsert(tusrR, "제증명발행대장")
        End If
    End Sub

    ''' <summary>
    ''' Decides whether the hospital's copy of Form must be refreshed. It returns True when no
    ''' refresh is needed and False when one is, in which case Version carries the server version to
    ''' fetch. Version is cleared first, so it is Nothing whenever the result is True. Both
    ''' databases run the same query, which keeps only the versions in effect today and puts the
    ''' newest first.
    ''' </summary>
    Public Function CertificationCompare(ByVal svCon As MySqlConnection, ByVal Form As String, ByRef Version As String) As Boolean
        Dim result As Boolean
        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim stQuery As String
        Dim sVer As String
        Dim jungjiFlag As String = "0"
        Version = Nothing
        stQuery = " SELECT cf_form, cf_version, cf_jungji, cf_etc1 FROM certificateform "
        stQuery &= vbLf & " WHERE cf_form = '" & SqlText(Form) & "' "
        ' These are string comparisons, so they follow date order only while cf_version and
        ' cf_jungji hold eight-digit yyyyMMdd text.
        stQuery &= vbLf & " AND cf_version <= '" & Format(Date.Now, "yyyyMMdd") & "' "
        stQuery &= vbLf & " AND cf_jungji  >= '" & Format(Date.Now, "yyyyMMdd") & "' "
        stQuery &= vbLf & " ORDER BY cf_version desc "
        dt = My_SELECT(svCon, stQuery, "certification")
        ' The hospital database is asked the identical query, so the two newest rows are
        ' comparable.
        dt2 = My_SELECT(DbConnection, stQuery, WSREC.DBDir)
        sVer = ""

        ' Only the newest server row counts. Its cf_etc1 must be "1" for a refresh to be
        ' considered at all.
        If dt.Rows.Count > 0 Then
            sVer = Trim(dt.Rows(0)("cf_version") & "")
            jungjiFlag = Trim(dt.Rows(0)("cf_etc1") & "")
        End If

        dt.Dispose()
        dt = Nothing

        If sVer = "" Or jungjiFlag <> "1" Then
            ' 서버에 찾을 수 있는 서식버전이 없거나 (최신버전 없으면 문제있음)
            ' 또는 정지일경우 신규입력과  **조회특수과목을 제외한 조회/삭제를 막으면 된다.
            result = True
        Else
            If dt2.Rows.Count >= 1 Then
                ' 서버의 서식버전과 병원의 최신버전이 비교하여 틀리면 최신화 작업 필요.
                Dim hospitalVersion As String = Trim(dt2.Rows(0)("cf_version") & "")
                ' Any difference triggers a refresh, not only an older hospital version. Example:
                ' server newest "B" against hospital newest "A" sets Version to "B" and returns
                ' False, and the same holds if the hospital's newest were later than the server's.
                If hospitalVersion <> sVer Then
                    Version = sVer
                    result = False
                Else
                    result = True
                End If
            Else
                ' 병원에 제증명서식이 하나도 없을때 최신형태로 바로 다운로드 하도록~
                Version = sVer
                result = False
            End If

            dt2.Dispose()
            dt2 = Nothing
        End If

        Return result
    End Function

    ''' <summary>
    ''' True when the hospital database has at least one certificateform row for form 0907, in any
    ''' version.
    ''' </summary>
    Public Function ConsultationRequestCheck() As Boolean
        Dim stQuery As String = "SELECT cf_form FROM certificateform"
        stQuery &= vbLf & " WHERE cf_form = '0907' "
        Dim dt = My_SELECT(DbConnection, stQuery, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' For every user holding a 0501 grant whose cua_dc is not '1', this adds a 0907 grant unless
    ''' UserFormExist reports one already. The new grant copies the read, insert, delete and print
    ''' flags and cua_inuser. The row gets a cua_seq one above MaxSeqSeek for that user, '0' in
    ''' cua_certyn and cua_dc, and the server's current time as a 14-digit cua_indate.
    ''' </summary>
    Public Sub ConsultationRequestAuthorAdd()
        Dim stQuery As String
        Dim tSEQ As Integer = 0
        Dim tID As String
        ' 1. 의료급여 일수연장승인신청서2
        stQuery = " SELECT cua_id, cua_form, cua_read, cua_insert, cua_delete, cua_print, cua_dc, cua_inuser FROM ceruserauth WHERE cua_form = '0501' AND cua_dc <> '1' "
        Dim dtFrmAuth = My_SELECT(DbConnection, stQuery, WSREC.DBDir)
        If dtFrmAuth.Rows.Count <> 0 Then
            For i As Integer = 0 To dtFrmAuth.Rows.Count - 1
                tID = CStr(dtFrmAuth.Rows(i)("cua_id"))
                tSEQ = CInt(MaxSeqSeek(tID) + 1)
                ' CStr needs these columns to be non-NULL; a DBNull value raises an exception.
                Dim tRead As String = CStr(dtFrmAuth.Rows(i)("cua_read"))
                Dim tInsert As String = CStr(dtFrmAuth.Rows(i)("cua_insert"))
                Dim tDelete As String = CStr(dtFrmAuth.Rows(i)("cua_delete"))
                Dim tPrint As String = CStr(dtFrmAuth.Rows(i)("cua_print"))
                Dim tInUser As String = CStr(dtFrmAuth.Rows(i)("cua_inuser"))

                If Not UserFormExist(tID, "0907") Then
                    stQuery = "REPLACE INTO ceruserauth "
                    stQuery &= vbLf & " ( cua_form, cua_formname, cua_id, cua_seq, cua_read, cua_insert, cua_delete, cua_print, cua_certyn, cua_dc, "
                    stQuery &= vbLf & " cua_inuser, cua_upuser, cua_dcuser, cua_indate, cua_update, cua_dcdate, cua_insign, cua_upsign, cua_dcsign, cua_incert, "
                    stQuery &= vbLf & " cua_upcert, cua_dccert, cua_etc1, cua_etc2, cua_etc3, cua_etc4, cua_etc5 ) "
                    stQuery &= vbLf & " VALUES ( "
                    stQuery &= vbLf & " '0907' , '의료급여일수연장승인신청서2' , '" & SqlText(tID) & "' , " & tSEQ & " , '" & SqlText(tRead) & "' , '" & SqlText(tInsert) & "' , '" & SqlText(tDelete) & "' , '" & SqlText(tPrint) & "' , '0' , '0' , "
                    stQuery &= vbLf & " '" & SqlText(tInUser) & "'  , '' , '' , DATE_FORMAT(now(),'%Y%m%d%H%i%s') , '' , '' , NULL , NULL , NULL , '' , "
                    stQuery &= vbLf & " '' , '' , '' , '' , '' , '' , '' ) "
                    My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)
                End If
            Next
        End If

        dtFrmAuth.Dispose()
        dtFrmAuth = Nothing
    End Sub

    ''' <summary>
    ''' Replaces a user's permission row for one program. The DELETE first removes every authnew row
    ''' with that user, program code and gubun, whatever its auth_index, and the REPLACE then writes
    ''' uaR, so repeating the call leaves the same result. gubun defaults to "" and is matched
    ''' as-is, so an empty gubun only touches rows whose auth_gubun is empty.
    ''' </summary>
    Overloads Shared Sub authTableInsert(ByVal uaR As UserAuthModel, Optional gubun As String = "")
        Dim uaR_ As UserAuthModel = uaR
        Dim stQuery As String
        stQuery = " DELETE FROM authnew "
        stQuery &= " WHERE auth_user = '" & SqlText(uaR_.User) & "' "
        stQuery &= " AND auth_procode = '" & SqlText(uaR_.ProCode) & "'"
        stQuery &= " And auth_gubun = '" & SqlText(gubun) & "' "
        My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)

        stQuery = " REPLACE INTO authnew "
        stQuery &= " ( auth_index, auth_user, auth_procode, auth_promyung, auth_gubun, auth_proseq, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, "
        stQuery &= " auth_inuser, auth_etc1, auth_etc2, auth_etc3) "
        stQuery &= " VALUES ( "
        ' ProSeq is concatenated without quotes, as a numeric literal.
        stQuery &= " '" & SqlText(uaR_.Index) & "', '" & SqlText(uaR_.User) & "', '" & SqlText(uaR.ProCode) & "', '" & SqlText(uaR_.ProMyung) & "', '" & SqlText(gubun) & "', " & uaR_.ProSeq & ", '" & SqlText(uaR_.Auth) & "', '" & SqlText(uaR_.Search) & "', '" & SqlText(uaR_.Insert) & "', "
        stQuery &= " '" & SqlText(uaR_.Update) & "', '" & SqlText(uaR_.Delete) & "', '" & SqlText(uaR_.Printed) & "', '" & SqlText(uaR_.InUser) & "','" & SqlText(uaR_.Etc1) & "', '" & SqlText(uaR_.Etc2) & "', '" & SqlText(uaR_.Etc3) & "') "
        My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)

        uaR_ = Nothing
    End Sub

    ''' <summary>
    ''' Writes an audit row for uaR into authlog with REPLACE. The column mapping differs from
    ''' authTableInsert: here the optional gubun goes into auth_type, and inGubun goes into
    ''' auth_gubun.
    ''' </summary>
    Overloads Shared Sub authLogTableInsert(ByVal uaR As UserAuthModel, ByVal inGubun As String, _
                                                Optional ByVal inDate As String = "",
                                                Optional gubun As String = "")
        Dim uaR_ As UserAuthModel = uaR
        Dim stQuery As String
        ' A non-blank inDate is stored verbatim as auth_date. Because of Trim, an inDate of only
        ' spaces takes the other branch, which stores the server time as yyyyMMddHHmmss.
        If Trim(inDate) <> "" Then
            stQuery = " REPLACE INTO authlog "
            stQuery &= " ( auth_date, auth_user, auth_pro, auth_promyung, auth_type, auth_proseq, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, "
            stQuery &= " auth_inuser,  auth_etc1, auth_etc2, auth_etc3) "
            stQuery &= " VALUES ( "
            stQuery &= " '" & SqlText(inDate) & "', '" & SqlText(uaR_.User) & "', '" & SqlText(uaR_.ProCode) & "', '" & SqlText(uaR_.ProMyung) & "', '" & SqlText(gubun) & "', " & uaR_.ProSeq & ", '" & SqlText(inGubun) & "', '" & SqlText(uaR_.Auth) & "', '" & SqlText(uaR_.Search) & "', '" & SqlText(uaR_.Insert) & "', '" & SqlText(uaR_.Update) & "', '" & SqlText(uaR_.Delete) & "', "
            stQuery &= " '" & SqlText(uaR_.Printed) & "', '" & SqlText(uaR_.InUser) & "', '" & SqlText(uaR_.Etc1) & "', '" & SqlText(uaR_.Etc2) & "', '" & SqlText(uaR_.Etc3) & "' ) "
            My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)
        Else
            stQuery = " REPLACE INTO authlog "
            stQuery &= " ( auth_date, auth_user, auth_pro, auth_promyung, auth_type, auth_proseq, auth_gubun, auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print, "
            stQuery &= " auth_inuser,  auth_etc1, auth_etc2, auth_etc3) "
            stQuery &= " VALUES ( "
            stQuery &= " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & SqlText(uaR_.User) & "', '" & SqlText(uaR_.ProCode) & "', '" & SqlText(uaR_.ProMyung) & "', '" & SqlText(gubun) & "', " & uaR_.ProSeq & ", '" & SqlText(inGubun) & "', '" & SqlText(uaR_.Auth) & "', '" & SqlText(uaR_.Search) & "', '" & SqlText(uaR_.Insert) & "', '" & SqlText(uaR_.Update) & "', '" & SqlText(uaR_.Delete) & "', "
            stQuery &= " '" & SqlText(uaR_.Printed) & "', '" & SqlText(uaR_.InUser) & "', '" & SqlText(uaR_.Etc1) & "', '" & SqlText(uaR_.Etc2) & "', '" & SqlText(uaR_.Etc3) & "') "
            My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)
        End If

        uaR_ = Nothing
    End Sub

    ''' <summary>
    ''' Reads the authNew rows with auth_index '1' for uid and gubun into a single UserAuthModel.
    ''' Each row overwrites the same model, so with several rows the result holds the last one read,
    ''' and with none it is a fresh, unfilled model rather than Nothing. Index and the Etc fields
    ''' are never set from the row.
    ''' </summary>
    Overloads Shared Function GetauthNewDelete(ByVal uid As String, Optional gubun As String = "") As UserAuthModel
        Dim sql = $"
        SELECT * From authNew
        WHERE auth_index = '1' 
        AND auth_user = '{SqlText(uid)}'
        AND auth_gubun = '{SqlText(gubun)}'"

        Using reader = My_Reader(DbConnection, sql, WSREC.DBDir)
            Dim model = New UserAuthModel
            While reader.Read()
                model.ProCode = CStr(reader.Item("auth_procode"))
                model.ProMyung = CStr(reader.Item("auth_promyung"))
                model.User = CStr(reader.Item("auth_user"))
                model.ProSeq = CStr(reader.Item("auth_proseq"))
                model.Auth = CStr(reader.Item("auth_auth"))
                model.Search = CStr(reader.Item("auth_select"))
                model.Insert = CStr(reader.Item("auth_insert"))
                model.Update = CStr(reader.Item("auth_update"))
                model.Delete = CStr(reader.Item("auth_delete"))
                model.Printed = CStr(reader.Item("auth_print"))
                model.InUser = CStr(reader.Item("auth_inuser"))
                model.Gubun = CStr(reader.Item("auth_gubun"))
            End While
            Return model
        End Using
    End Function

    ''' <summary>
    ''' Runs the same query as GetauthNewDelete, but returns one model per row in reader order, and
    ''' an empty list when nothing matches.
    ''' </summary>
    Overloads Shared Function GetauthNewDeleteList(ByVal uid As String, Optional gubun As String = "") As List(Of UserAuthModel)
        Dim sql = $"
        SELECT * From authNew
        WHERE auth_index = '1' 
        AND auth_user = '{SqlText(uid)}'
        AND auth_gubun = '{SqlText(gubun)}'"

        Using reader = My_Reader(DbConnection, sql, WSREC.DBDir)
            Dim _authBasisList = New List(Of UserAuthModel)
            While reader.Read()
                Dim model = New UserAuthModel
                model.ProCode = CStr(reader.Item("auth_procode"))
                model.ProMyung = CStr(reader.Item("auth_promyung"))
                model.User = CStr(reader.Item("auth_user"))
                model.ProSeq = CStr(reader.Item("auth_proseq"))
                model.Auth = CStr(reader.Item("auth_auth"))
                model.Search = CStr(reader.Item("auth_select"))
                model.Insert = CStr(reader.Item("auth_insert"))
                model.Update = CStr(reader.Item("auth_update"))
                model.Delete = CStr(reader.Item("auth_delete"))
                model.Printed = CStr(reader.Item("auth_print"))
                model.InUser = CStr(reader.Item("auth_inuser"))
                model.Gubun = CStr(reader.Item("auth_gubun"))


                _authBasisList.Add(model)
            End While
            Return _authBasisList
        End Using
    End Function

    ''' <summary>
    ''' Runs only on the machine whose name matches WSREC.Setup141, compared case-insensitively, and
    ''' only when ServerConnectMariaDB returns "Y".
    ''' </summary>
    Public Sub CertificationDistribution()
        Dim stQuery As String

        If UCase(WSREC.Setup141) <> UCase(My.Computer.Name) Then
            ' 서버배포작업은 Manager 에서만 실행됨.
            Exit Sub
        End If

        ' 서버와 접속
        Dim connection As MySqlConnection = Nothing
        ' Captured by runDownloads below and set to False after its first call. This way the
        ' shared attribute downloads run at most once per pass, and only when some form needs
        ' work.
        Dim shouldDownload As Boolean = True
        If ServerConnectMariaDB(connection) <> "Y" Then
            Exit Sub
        End If

        ' GROUP BY yields one row per cf_form, each with its highest version. The Dictionary.Add
        ' below relies on that, since a repeated key would throw.
        stQuery = " SELECT cf_form, MAX(cf_version) maxver FROM certificateform "
        stQuery &= vbLf & " WHERE cf_jungji = '99991231' "
        stQuery &= vbLf & " AND cf_etc1 = '1'"
        stQuery &= vbLf & " GROUP BY cf_form "
        stQuery &= vbLf & " ORDER BY cf_form ASC "
        Dim dbCerfom = My_SELECT(connection, stQuery, "certification")

        '제증명 서식이 없을경우
        If dbCerfom.Rows.Count = 0 Then
            dbCerfom.Dispose()
            connection.Close()
            connection.Dispose()
            Exit Sub
        End If

        Dim cerComp = New Dictionary(Of String, String)
        For Each row As DataRow In dbCerfom.Rows
            Dim cerForm As String = Trim(row("cf_form") & "")
            Dim cerVersion As String = Trim(row("maxver") & "")
            cerComp.Add(cerForm, cerVersion)
        Next
        dbCerfom.Dispose()
        dbCerfom = Nothing

        ' Shared attribute definitions and items are pulled before the first FormDownLoad or
        ' FormAttrDownLoad of the pass, so they are in place when form rows arrive.
        Dim runDownloads = Sub()
                               If shouldDownload Then
                                   AttrDownLoad(connection, True)
                                   AttrDownLoad(connection, False)
                                   AttrItemDownLoad(connection)
                               End If
                               shouldDownload = False
                           End Sub

        ' Read before the downloads, so a 0907 form brought in during this pass still gets the
        ' 0501 permissions.
        Dim had0907 As Boolean = ConsultationRequestCheck()
        For Each cerform In cerComp.Keys
            Dim cerVersion = cerComp(cerform)
            ' The body and attribute checks run independently. A form whose body already exists
            ' but whose attribute rows differ, such as one cfa row with a changed Size, gets only
            ' FormAttrDownLoad.
            If Not Exists_HospitalForm(cerform, cerVersion) Then
                runDownloads()
                Call FormDownLoad(connection, cerform, cerVersion)
            End If

            ' Exists_HospitalFormAtrr also returns False when the server has no attribute rows. In
            ' that case runDownloads still runs, although FormAttrDownLoad then finds nothing to
            ' copy.
            If Not Exists_HospitalFormAtrr(connection, cerform, cerVersion) Then
                runDownloads()
                Call FormAttrDownLoad(connection, cerform, cerVersion)
            End If
        Next

        ' Permissions are copied from 0501 only when the hospital had no 0907 form before this
        ' pass.
        If had0907 = False Then
            ConsultationRequestAuthorAdd()
        End If

        If (connection IsNot Nothing) Then
            connection.Close()
            connection.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' True only when the hospital holds a certificateform row with exactly this form code and
    ''' version; other versions of the same form do not count.
    ''' </summary>
    Public Function Exists_HospitalForm(ByVal serverForm As String, ByVal serverVersion As String) As Boolean
        Dim Result As Boolean = False
        Dim stQuery As String

        stQuery = " SELECT 1 FROM certificateform "
        stQuery &= " WHERE cf_form = '" & SqlText(serverForm) & "' "
        stQuery &= " AND cf_version = '" & SqlText(serverVersion) & "' "
        Dim dt = My_SELECT(DbConnection, stQuery, WSREC.DBDir)

        Result = (dt.Rows.Count > 0)
        dt.Dispose()

        Return Result
    End Function
    ''' <summary>
    ''' Returns True only when every server attribute row of this form version exists locally under
    ''' the same cfa_seq with equal FormName, AttrCode, Index, AttrName, Type, Encoding, Row, Col,
    ''' Size, MaxRows, Caltype and Calculation. Etc fields are not compared, and local seqs the
    ''' server lacks are ignored. Example: server seqs 1–3 against local seqs 1–4 with matching
    ''' fields gives True.
    ''' </summary>
    Public Function Exists_HospitalFormAtrr(ByVal svCon As MySqlConnection, _
                                            ByVal serverForm As String, _
                                            ByVal serverVersion As String) As Boolean
        Dim stQuery As String

        ' Keyed by cfa_seq. Dictionary.Add throws on a repeated key, so seq must be unique within
        ' a form version on both sides.
        Dim serverCfaList = New Dictionary(Of Integer, cfaRecord)
        stQuery = " SELECT * FROM certificateformattr "
        stQuery &= " WHERE cfa_form = '" & SqlText(serverForm) & "' "
        stQuery &= " AND cfa_version = '" & SqlText(serverVersion) & "' "
        stQuery &= " ORDER BY cfa_seq "
        Dim dt = My_SELECT(svCon, stQuery, "certification")
        If dt.Rows.Count > 0 Then
            For Each dRow As DataRow In dt.Rows
                Dim cfaR As cfaRecord = cfaReadFromDR(dRow)
                serverCfaList.Add(cfaR.Seq, cfaR)
            Next
        End If

        dt.Dispose()
        dt = Nothing

        ' No server rows, or no hospital rows below, both give False, so the caller attempts a
        ' download.
        If serverCfaList.Count = 0 Then
            Return False
        End If

        Dim hCfaList = New Dictionary(Of Integer, cfaRecord)
        ' stQuery is reused unchanged, so the hospital side selects the same form and version in
        ' the same order.
        dt = My_SELECT(DbConnection, stQuery, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each dRow As DataRow In dt.Rows
                Dim cfaR As cfaRecord = cfaReadFromDR(dRow)
                hCfaList.Add(cfaR.Seq, cfaR)
            Next
        End If

        dt.Dispose()
        dt = Nothing

        If hCfaList.Count = 0 Then
            Return False
        End If

        For Each serverSeq In serverCfaList.Keys
            If hCfaList.Keys.Contains(serverSeq) Then
                Dim serverCfa As cfaRecord = serverCfaList(serverSeq)
                Dim hospitalCfa As cfaRecord = hCfaList(serverSeq)

                If serverCfa.FormName <> hospitalCfa.FormName OrElse
                  serverCfa.AttrCode <> hospitalCfa.AttrCode OrElse
                  serverCfa.Index <> hospitalCfa.Index OrElse
                  serverCfa.AttrName <> hospitalCfa.AttrName OrElse
                  serverCfa.Type <> hospitalCfa.Type OrElse
                  serverCfa.Encoding <> hospitalCfa.Encoding OrElse
                  serverCfa.Row <> hospitalCfa.Row OrElse
                  serverCfa.Col <> hospitalCfa.Col OrElse
                  serverCfa.Size <> hospitalCfa.Size OrElse
                  serverCfa.MaxRows <> hospitalCfa.MaxRows OrElse
                  serverCfa.Caltype <> hospitalCfa.Caltype OrElse
                  serverCfa.Calculation <> hospitalCfa.Calculation Then

                    Return False
                End If
            Else
                Return False
            End If
        Next

        Return True
    End Function
    ''' <summary>
    ''' Copies one form version's row from server to hospital. cf_file is read as bytes, decoded
    ''' with code page 949 into text, and written back escaped inside a quoted literal. If the
    ''' server has no such row or cf_file is NULL, nothing is written. The local row always gets
    ''' blank cf_etc1 through cf_etc5, whatever the server holds.
    ''' </summary>
    Friend Shared Sub FormDownLoad(ByVal svCon As MySqlConnection, ByVal Form As String, ByVal Version As String)
        Dim stQuery As String
        stQuery = " SELECT cf_formname, cf_class, cf_jungji, cf_file FROM certificateform"
        stQuery &= " WHERE cf_form = '" & SqlText(Form) & "' "
        stQuery &= " AND cf_version = '" & SqlText(Version) & "' "
        Dim dt As DataTable = My_SELECT(svCon, stQuery, "certification")
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        Dim dR As DataRow = dt.Rows(0)
        Dim FormName As String = Trim(dR("cf_formname") & "")
        Dim cFlag As String = Trim(dR("cf_class") & "")
        ' Holds the server's cf_jungji, which is written back into cf_jungji unchanged.
        Dim sunchax As String = Trim(dR("cf_jungji") & "")
        Dim xmlStr As String = Nothing
        Dim fileBytes() As Byte = If(Not dR.IsNull("cf_file"), CType(dR("cf_file"), Byte()), Nothing)
        If fileBytes IsNot Nothing Then
            xmlStr = System.Text.Encoding.GetEncoding(949).GetString(fileBytes)
        End If

        dt.Dispose()
        dt = Nothing

        If fileBytes IsNot Nothing Then
            stQuery = " REPLACE certificateform SET "
            stQuery &= " cf_form = '" & SqlText(Form) & "', "
            stQuery &= " cf_version = '" & SqlText(Version) & "', "
            stQuery &= " cf_formname = '" & SqlText(FormName) & "', "
            stQuery &= " cf_class = '" & SqlText(cFlag) & "', "
            stQuery &= " cf_file = '" & SqlText(xmlStr) & "', "
            stQuery &= " cf_jungji = '" & SqlText(sunchax) & "', "
            stQuery &= " cf_etc1 = '', "
            stQuery &= " cf_etc2 = '', "
            stQuery &= " cf_etc3 = '', "
            stQuery &= " cf_etc4 = '', "
            stQuery &= " cf_etc5 = '' "
            My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)
        End If
    End Sub
    ''' <summary>
    ''' In-memory copy of one certificateformattr row. It is used both to compare server and
    ''' hospital rows and to rebuild insert values. Of the Etc fields, cfaReadFromDR fills only
    ''' Etc1.
    ''' </summary>
    Private Structure cfaRecord
        Public Seq As Integer
        Public FormName As String
        Public AttrCode As String
        Public Index As String
        Public AttrName As String
        Public Type As String
        Public Encoding As String
        Public Row As Integer
        Public Col As Integer
        Public Size As Integer
        Public MaxRows As Integer
        Public Caltype As String
        Public Calculation As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Etc4 As String
        Public Etc5 As String
    End Structure
    ''' <summary>
    ''' Text columns are appended to "" and trimmed, so NULL reads as "" and values that differ only
    ''' in surrounding spaces compare equal. Seq, Row, Col, Size and MaxRows go through CInt, so
    ''' they need non-NULL numeric values.
    ''' </summary>
    Private Shared Function cfaReadFromDR(ByVal dR As DataRow) As cfaRecord

        Dim myCfa = New cfaRecord

        myCfa.Seq = CInt(dR("cfa_seq"))
        myCfa.FormName = Trim(dR("cfa_formname") & "")
        myCfa.AttrCode = Trim(dR("cfa_attrcode") & "")
        myCfa.Index = Trim(dR("cfa_index") & "")
        myCfa.AttrName = Trim(dR("cfa_attrname") & "")
        myCfa.Type = Trim(dR("cfa_type") & "")
        myCfa.Encoding = Trim(dR("cfa_encoding") & "")
        myCfa.Row = CInt(dR("cfa_row"))
        myCfa.Col = CInt(dR("cfa_col"))
        myCfa.Size = CInt(dR("cfa_size"))
        myCfa.MaxRows = CInt(dR("cfa_maxrows"))
        myCfa.Caltype = Trim(dR("cfa_caltype") & "")
        myCfa.Calculation = Trim(dR("cfa_calculation") & "")
        myCfa.Etc1 = Trim(dR("cfa_etc1") & "")
        Return myCfa
    End Function
    ''' <summary>
    ''' Copies all attribute rows of one form version in a single multi-row REPLACE. It then deletes
    ''' hospital rows of that version whose cfa_seq is above the server's largest. Example: hospital
    ''' seqs 1–12 and server seqs 1–10 mean the REPLACE rewrites 1–10 and the DELETE removes 11 and
    ''' 12; a hospital seq inside the range that the server lacks would stay. Returns False without
    ''' writing when the server has no rows.
    ''' </summary>
    Friend Shared Function FormAttrDownLoad(ByVal svCon As MySqlConnection, ByVal Form As String, ByVal Version As String) As Boolean
        Dim stQuery As String
        Dim dt As DataTable = Nothing
        Dim maxSeq As Integer = -1

        stQuery = " SELECT * FROM certificateformattr "
        stQuery &= " WHERE cfa_form = '" & SqlText(Form) & "' "
        stQuery &= " AND cfa_version = '" & SqlText(Version) & "' "
        stQuery &= " ORDER BY cfa_seq ASC "
        dt = My_SELECT(svCon, stQuery, "certification")
        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Return False
        End If

        Dim valList = New List(Of String)

        For Each dRow As DataRow In dt.Rows
            Dim cfaR As cfaRecord = cfaReadFromDR(dRow)
            Dim vals As String
            ' cfa_etc2 through cfa_etc5 are always written blank. The value order here must follow
            ' the column list of the REPLACE below.
            vals = "('" & SqlText(Form) & "', '" & SqlText(Version) & "', " & cfaR.Seq & ", '" & SqlText(cfaR.FormName) & "', '" & SqlText(cfaR.AttrCode) & "', '" & SqlText(cfaR.Index) & "', '" & SqlText(cfaR.AttrName) & "', '" & SqlText(cfaR.Type) & "', '" & SqlText(cfaR.Encoding) & "', " & cfaR.Row & ", " & cfaR.Col & ", " & cfaR.Size & ", " & cfaR.MaxRows & ", '" & SqlText(cfaR.Caltype) & "', '" & SqlText(cfaR.Calculation) & "', '" & SqlText(cfaR.Etc1) & "', '', '', '', '')"
            valList.Add(vals)
            If cfaR.Seq > maxSeq Then
                maxSeq = cfaR.Seq
            End If
        Next

        dt.Dispose()
        dt = Nothing

        stQuery = " REPLACE INTO certificateformattr"
        stQuery &= " ( cfa_form, cfa_version, cfa_seq, cfa_formname, cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_encoding, cfa_row, "
        stQuery &= " cfa_col, cfa_size, cfa_maxrows, cfa_caltype, cfa_calculation, cfa_etc1, cfa_etc2, cfa_etc3, cfa_etc4, cfa_etc5 ) "
        stQuery &= " VALUES "
        stQuery &= Join(valList.ToArray(), ", ")

        My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)

        ' maxSeq starts at -1, so the DELETE is skipped only when every server seq is -1 or lower.
        If maxSeq <> -1 Then
            '버전업 할때 마지막 Attr ITEM Delete
            stQuery = " DELETE FROM certificateformattr "
            stQuery &= " WHERE cfa_form = '" & SqlText(Form) & "' "
            stQuery &= " AND cfa_version = '" & SqlText(Version) & "' "
            stQuery &= " AND cfa_seq > " & maxSeq
            My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)
        End If

        Return True
    End Function
    ''' <summary>
    ''' Copies shared attribute definitions from the server. With KibonDownload True, only base rows
    ''' (ca_base '1') are taken, and a code already present locally as a base row is skipped, so
    ''' local base definitions are kept. With False, every non-base row is written with REPLACE.
    ''' CertificationDistribution calls both modes, base first.
    ''' </summary>
    Friend Shared Sub AttrDownLoad(ByVal sVcon As MySqlConnection, Optional ByVal KibonDownload As Boolean = False)
        Dim stQuery As String
        stQuery = " SELECT * FROM certificateattr "
        If KibonDownload Then
            stQuery &= " WHERE ca_base = '1' "
        Else
            stQuery &= " WHERE ca_base <> '1' "
        End If
        Dim dt As DataTable = My_SELECT(sVcon, stQuery, "certification")

        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        Dim valList = New List(Of String)
        For Each dRow As DataRow In dt.Rows
            Dim caC As String = Trim(dRow("ca_attrcode") & "")
            Dim caN As String = Trim(dRow("ca_attrname") & "")
            Dim caT As String = Trim(dRow("ca_type") & "")
            Dim caE As String = Trim(dRow("ca_encoding") & "")
            Dim caB As String = Trim(dRow("ca_base") & "")
            Dim caL As Integer = CInt(dRow("ca_length"))
            ' ca_basetext is taken with CStr and no Trim, so its surrounding spaces survive, and a
            ' NULL there raises an exception.
            Dim caBT As String = CStr(dRow("ca_basetext"))
            Dim caBtn As String = Trim(dRow("ca_button") & "")
            Dim caMul As String = Trim(dRow("ca_multiline") & "")
            Dim caNeg As Integer = CInt(dRow("ca_negdigit"))
            Dim caTxt As String = Trim(dRow("ca_textinput") & "")
            Dim caW As Integer = CInt(dRow("ca_width"))
            Dim caH As Integer = CInt(dRow("ca_height"))
            Dim caEtc1 As String = Trim(dRow("ca_etc1") & "")
            Dim caEtc2 As String = Trim(dRow("ca_etc2") & "")
            Dim caEtc3 As String = Trim(dRow("ca_etc3") & "")

            ' CertificateAttrChk runs one hospital query per base row.
            If KibonDownload AndAlso CertificateAttrChk(caC) Then
                '기본 변수 다운로드 기존 DATA 가 존재할 경우 PASS
            Else
                '다운로드 리스트에 추가
                Dim vals As String
                vals = "('" & SqlText(caC) & "' , '" & SqlText(caN) & "' , '" & SqlText(caT) & "' , '" & SqlText(caE) & "' , '" & SqlText(caB) & "' , " & caL & " , '" & SqlText(caBT) & "' , '" & SqlText(caBtn) & "' , '" & SqlText(caMul) & "' , " &
                        caNeg & " , '" & SqlText(caTxt) & "' , " & caW & " , " & caH & " , '" & SqlText(caEtc1) & "' , '" & SqlText(caEtc2) & "' , '" & SqlText(caEtc3) & "' , '' , '' ) "
                valList.Add(vals)
            End If
        Next

        dt.Dispose()
        dt = Nothing

        ' When every base row already exists locally, valList is empty and no statement runs; a
        ' REPLACE with an empty VALUES list would not be valid SQL.
        If valList.Count > 0 Then
            stQuery = " REPLACE INTO certificateattr "
            stQuery &= " ( ca_attrcode, ca_attrname, ca_type, ca_encoding, ca_base, ca_length, ca_basetext, ca_button, ca_multiline, ca_negdigit, "
            stQuery &= " ca_textinput, ca_width, ca_height, ca_etc1, ca_etc2, ca_etc3, ca_etc4, ca_etc5 ) "
            stQuery &= " VALUES "
            stQuery &= Join(valList.ToArray(), ", ")
            My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)
        End If
    End Sub

    ''' <summary>
    ''' True when the hospital has a base row (ca_base '1') for AttrCode. A non-base row with the
    ''' same code gives False.
    ''' </summary>
    Friend Shared Function CertificateAttrChk(ByVal AttrCode As String) As Boolean
        Dim result As Boolean
        Dim stQuery = $"
SELECT ca_attrcode FROM certificateattr 
WHERE ca_attrcode = '{SqlText(AttrCode)}' AND ca_base = '1' "

        Dim dt = My_SELECT(DbConnection, stQuery, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            result = True
        Else
            result = False
        End If

        dt.Dispose()

        Return result
    End Function
    ''' <summary>
    ''' Copies every server row of certificateattrsitem to the hospital in one REPLACE, with
    ''' cai_etc1 through cai_etc5 blank. Hospital items the server lacks are left in place. An empty
    ''' server table exits before any statement is built.
    ''' </summary>
    Friend Shared Sub AttrItemDownLoad(ByVal sVcon As MySqlConnection)
        Dim stQuery As String
        stQuery = " SELECT * FROM certificateattrsitem "

        Dim dt As DataTable = My_SELECT(sVcon, stQuery, "certification")

        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        Dim valList = New List(Of String)
        For Each dRow As DataRow In dt.Rows
            Dim caiC As String = Trim(dRow("cai_attrcode") & "")
            Dim caiS As Integer = CInt(dRow("cai_seq"))
            Dim caiI As String = Trim(dRow("cai_item") & "")

            Dim vals As String
            vals = "('" & SqlText(caiC) & "' , " & caiS & " , '" & SqlText(caiI) & "' , '' , '' , '' , '' , '' ) "
            valList.Add(vals)
        Next
        dt.Dispose()
        dt = Nothing

        stQuery = " REPLACE INTO certificateattrsitem"
        stQuery &= " ( cai_attrcode, cai_seq, cai_item, cai_etc1, cai_etc2, cai_etc3, cai_etc4, cai_etc5 ) "
        stQuery &= " VALUES "
        stQuery &= Join(valList.ToArray(), ", ")

        My_EXECUTE(DbConnection, stQuery, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Because this is a member of the class, every SqlText call inside the class resolves here
    ''' rather than to any same-named imported helper. Nothing becomes "", and other values pass
    ''' through MySqlHelper.EscapeString. The result is meant for use only inside the single quotes
    ''' that callers put around it.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return MySqlHelper.EscapeString(value)
    End Function
End Class
