Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup

''' <summary>
''' The calls the hospital system makes besides opening the main screen, made as the hospital
''' system makes them, on rows these tests put in and take out again: templates 9871–9873 (no real form uses these
''' codes), attributes txHC*, user hctest, certificate number 2026987101.
''' </summary>
Public Class HostCallTests
    Private Const Central As String = "certification"
    Private Const TestUser As String = "hctest"

    ' The start's /list path; the register opens for the user the host hands over, and its login row names him.
    <Fact>
    Public Sub TheHostOpensTheIssueRegisterForItsUser()
        Prepare()
        Dim F = Start.OpenScreen("doc01", True)
        Try
            Assert.IsType(Of Frm제증명발행대장)(F)
            Assert.True(F.Visible)
            Dim Register = DirectCast(F, Frm제증명발행대장)
            Assert.Equal("doc01", Register.bUsrR.ID)
            Assert.Equal("doc01", Scalar("SELECT ll_user FROM loginlog WHERE ll_auto = " & Register.Logauto))
        Finally
            F.Close()
        End Try
    End Sub

    ' On the manager PC the newest version of each template marked for distribution and open-ended comes down
    ' with its fields, the attribute catalog and its items; the 0501 rights are copied to 0907, which comes down in the same pass.
    <Fact>
    Public Sub OnTheManagerPcTheMarkedTemplatesComeDown()
        Prepare()
        Try
            PutServerTemplates()
            PutForm(Central, "0907", "20260101", "1", "의료급여일수연장승인신청서2")
            ParamExecute(DbConnection, WSREC.DBDir, "REPLACE INTO ceruserauth (cua_form, cua_formname, cua_id, cua_seq, cua_read, cua_insert, cua_delete, cua_print, cua_dc) VALUES ('0501', '의료급여일수연장승인신청서', @p0, 1, '1', '0', '0', '1', '0')", TestUser)
            Distribute(My.Computer.Name)

            Assert.Equal("20260101", Scalar("SELECT GROUP_CONCAT(cf_version) FROM certificateform WHERE cf_form = '9871'"))
            Assert.Equal("", Scalar("SELECT cf_form FROM certificateform WHERE cf_form IN ('9872', '9873')"))
            Assert.Equal("1:txHC속성,2:txHC기본", Scalar("SELECT GROUP_CONCAT(cfa_seq, ':', cfa_attrcode ORDER BY cfa_seq) FROM certificateformattr WHERE cfa_form = '9871' AND cfa_version = '20260101'"))
            Dim Spr As New FpSpread
            Dim caR As New CAttrRecord
            Assert.True(CertificateController.OneFormLoad(Spr, "9871", "", caR))
            Assert.Equal("시험서식 2026", Spr.ActiveSheet.Cells(0, 0).Text)
            Assert.Equal("시험속성", Scalar("SELECT ca_attrname FROM certificateattr WHERE ca_attrcode = 'txHC속성'"))
            Assert.Equal("항목1,항목2", Scalar("SELECT GROUP_CONCAT(cai_item ORDER BY cai_seq) FROM certificateattrsitem WHERE cai_attrcode = 'txHC속성'"))
            Assert.Equal("1001", Scalar($"SELECT CONCAT(cua_read, cua_insert, cua_delete, cua_print) FROM ceruserauth WHERE cua_id = '{TestUser}' AND cua_form = '0907' AND cua_dc = '0'"))
        Finally
            RemoveTestRows()
        End Try
    End Sub

    <Fact>
    Public Sub OnAnyOtherPcNothingComesDown()
        Prepare()
        Try
            PutServerTemplates()
            ParamExecute(DbConnection, WSREC.DBDir, "REPLACE INTO ceruserauth (cua_form, cua_formname, cua_id, cua_seq, cua_read, cua_dc) VALUES ('0501', '의료급여일수연장승인신청서', @p0, 1, '1', '0')", TestUser)
            Distribute("HC-OTHER-PC")
            Assert.Equal("", Scalar("SELECT cf_form FROM certificateform WHERE cf_form LIKE '987_'"))
            Assert.Equal("", Scalar("SELECT ca_attrcode FROM certificateattr WHERE ca_attrcode LIKE 'txHC%'"))
            Assert.Equal("", Scalar($"SELECT cua_form FROM ceruserauth WHERE cua_id = '{TestUser}' AND cua_form = '0907'"))
        Finally
            RemoveTestRows()
        End Try
    End Sub

    ' A template the hospital already holds at the server's version but with other fields: the fields are replaced
    ' and those past the server's last are deleted, the sheet stays, and the hospital's own base attribute is kept.
    <Fact>
    Public Sub AVersionUpReplacesTheFieldsAndKeepsTheHospitalsBaseAttributes()
        Prepare()
        Try
            PutServerTemplates()
            PutForm(WSREC.DBDir, "9871", "20260101", "", "병원서식")
            For Seq = 1 To 4
                PutField(WSREC.DBDir, "9871", "20260101", Seq, "txOLD" & Seq)
            Next
            PutAttr(WSREC.DBDir, "txHC기본", "병원이름", "1")
            Distribute(My.Computer.Name)

            Assert.Equal("1:txHC속성,2:txHC기본", Scalar("SELECT GROUP_CONCAT(cfa_seq, ':', cfa_attrcode ORDER BY cfa_seq) FROM certificateformattr WHERE cfa_form = '9871' AND cfa_version = '20260101'"))
            Dim Spr As New FpSpread
            CertificateController.OneFormLoad(Spr, "9871", "", New CAttrRecord)
            Assert.Equal("병원서식", Spr.ActiveSheet.Cells(0, 0).Text)
            Assert.Equal("병원이름", Scalar("SELECT ca_attrname FROM certificateattr WHERE ca_attrcode = 'txHC기본'"))
            Assert.Equal("시험속성", Scalar("SELECT ca_attrname FROM certificateattr WHERE ca_attrcode = 'txHC속성'"))
        Finally
            RemoveTestRows()
        End Try
    End Sub

    ' The hospital's template is older than the server's one in force: False with the server's version.
    <Fact>
    Public Sub CompareIsFalseWithTheServersVersionWhenTheHospitalsDiffers()
        Prepare()
        Dim SvCon As MySqlConnection = Nothing
        Try
            PutServerTemplates()
            PutForm(WSREC.DBDir, "9871", "20250101", "", "병원서식")
            Assert.Equal("Y", ServerConnectMariaDB(SvCon))
            Dim Version As String = Nothing
            Assert.False(New cls제증명().CertificationCompare(SvCon, "9871", Version))
            Assert.Equal("20260101", Version)
        Finally
            SvCon?.Dispose()
            RemoveTestRows()
        End Try
    End Sub

    ' The other answers: the same version is True (no version given back); a hospital without the template is False
    ' with the version; a template the server doesn't mark for distribution is True whatever the hospital holds.
    <Fact>
    Public Sub CompareIsTrueForTheSameVersionOrATemplateNotDistributed()
        Prepare()
        Dim SvCon As MySqlConnection = Nothing
        Try
            PutServerTemplates()
            ServerConnectMariaDB(SvCon)
            Dim Cer As New cls제증명, Version As String = "x"
            Assert.False(Cer.CertificationCompare(SvCon, "9871", Version))
            Assert.Equal("20260101", Version)
            PutForm(WSREC.DBDir, "9871", "20260101", "", "병원서식")
            Assert.True(Cer.CertificationCompare(SvCon, "9871", Version))
            Assert.Null(Version)
            Assert.True(Cer.CertificationCompare(SvCon, "9872", Version))
            Assert.Null(Version)
        Finally
            SvCon?.Dispose()
            RemoveTestRows()
        End Try
    End Sub

    ' FrmCerUsersForm's calls: a form right goes into authnew (replacing the user's row of that form whatever its
    ' index), is read back for deleting, and each change is logged in authlog.
    <Fact>
    Public Sub FormRightsAreMirroredIntoAuthnewAndLogged()
        Prepare()
        Try
            ParamExecute(DbConnection, WSREC.DBDir, "REPLACE INTO authnew (auth_index, auth_user, auth_procode, auth_gubun, auth_select) VALUES ('2', @p0, '0101', 'C', '0')", TestUser)
            Dim Right As New UserAuthModel With {.User = TestUser, .ProCode = "0101", .ProMyung = "진단서", .ProSeq = "3", .Auth = "0", .Search = "1",
                                                 .Insert = "1", .Update = "0", .Delete = "0", .Printed = "1", .InUser = "ADMINISTRATOR"}
            cls제증명.authTableInsert(Right, "C")
            cls제증명.authLogTableInsert(Right, "A", "", "C")

            Assert.Equal("1:0101:3:011001", Scalar($"SELECT GROUP_CONCAT(auth_index, ':', auth_procode, ':', auth_proseq, ':', auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print) FROM authnew WHERE auth_user = '{TestUser}'"))
            Dim Read = cls제증명.GetauthNewDelete(TestUser, "C")
            Assert.Equal({"0101", "진단서", "1", "1"}, {Read.ProCode, Read.ProMyung, Read.Insert, Read.Printed})
            Assert.Equal("0101", cls제증명.GetauthNewDeleteList(TestUser, "C").Single().ProCode)
            Assert.Matches("^\d{14}:0101:C:A:011001$", Scalar($"SELECT CONCAT(auth_date, ':', auth_pro, ':', auth_type, ':', auth_gubun, ':', auth_auth, auth_select, auth_insert, auth_update, auth_delete, auth_print) FROM authlog WHERE auth_user = '{TestUser}'"))
        Finally
            RemoveTestRows()
        End Try
    End Sub

    ' A saved 0101 certificate is rebuilt on a sheet without the screen, printed to a PDF page and its print logged.
    <Fact>
    Public Sub ASavedCertificateIsRebuiltPrintedAndLogged()
        Prepare()
        Dim Pdf = IO.Path.Combine(IO.Path.GetTempPath(), "hc_e6.pdf"), Page = IO.Path.Combine(IO.Path.GetTempPath(), "hc_e6_1.pdf")
        If IO.File.Exists(Page) Then IO.File.Delete(Page)
        Try
            Dim ClAuto = SaveCertificate()
            Dim caR As CAttrRecord
            Dim Sheet = New CertificateController().GetSheetView(ClAuto, False, Nothing, caR)
            Assert.NotNull(Sheet)
            Assert.Equal({"정하늘", "850312-2******", "상세불명의 급성 상기도감염", "J069", "00001234"}, {Sheet.Cells(4, 7).Text, Sheet.Cells(4, 23).Text, Sheet.Cells(8, 7).Text, Sheet.Cells(9, 27).Text, Sheet.Cells(3, 27).Text})

            Assert.Equal(1, New CertificateController.Print(Sheet, caR.Form, caR.Version, caR.Jumin).PrintOut(Pdf))
            Assert.True(New IO.FileInfo(Page).Length > 0)

            Dim User As clsVarSetup.userRecord
            Start.SignIn("clerk01", User)
            caR.Yongdo = "보험회사 제출용"
            CertificateController.Print.CerListSave(caR, User, 1, False, "정하늘", "본인")
            Assert.Equal("00001234:정하늘:1:clerk01:한수진:보험회사 제출용:본인", Scalar("SELECT CONCAT(cer_chart, ':', cer_suname, ':', cer_maesu, ':', cer_id, ':', cer_username, ':', cer_etc1, ':', cer_etc4) FROM cerlist WHERE cer_form = '0101' AND cer_num = '2026987101'"))
        Finally
            RemoveTestRows()
        End Try
    End Sub

#Region "test rows"
    ''' <summary>
    ''' The central server's test templates: 9871 marked for distribution in two versions (20250101, 20260101, each
    ''' with its sheet), 9872 not marked, 9873 stopped; the fields of 9871/20260101, attribute txHC속성 (with two
    ''' items) and base attribute txHC기본.
    ''' </summary>
    Private Sub PutServerTemplates()
        PutForm(Central, "9871", "20250101", "1", "시험서식 2025")
        PutForm(Central, "9871", "20260101", "1", "시험서식 2026")
        PutForm(Central, "9872", "20260101", "0", "배포안함")
        PutForm(Central, "9873", "20260101", "1", "중지서식", "20261201")
        PutField(Central, "9871", "20260101", 1, "txHC속성")
        PutField(Central, "9871", "20260101", 2, "txHC기본")
        PutField(Central, "9872", "20260101", 1, "txHC속성")
        PutAttr(Central, "txHC속성", "시험속성", "0")
        PutAttr(Central, "txHC기본", "서버이름", "1")
        For Seq = 1 To 2
            ParamExecute(DbConnection, Central, "REPLACE INTO certificateattrsitem (cai_attrcode, cai_seq, cai_item) VALUES ('txHC속성', @p0, @p1)", Seq, "항목" & Seq)
        Next
    End Sub

    ''' <summary>A template row whose sheet (made by SpreadSerializer.SaveXml, stored as code page 949 bytes as the editor stores it) shows Text in its first cell.</summary>
    Private Sub PutForm(Db As String, Form As String, Version As String, Etc1 As String, Text As String, Optional Jungji As String = "99991231")
        Dim Spr As New FpSpread
        Spr.Sheets.Add(New SheetView With {.RowCount = 2, .ColumnCount = 2})
        Spr.Sheets(0).Cells(0, 0).Value = Text
        Dim Xml As String
        Using Ms As New IO.MemoryStream
            FarPoint.Win.Spread.Model.SpreadSerializer.SaveXml(Spr, Ms)
            Xml = System.Text.Encoding.UTF8.GetString(Ms.ToArray()).TrimStart(ChrW(&HFEFF))
        End Using
        ParamExecute(DbConnection, Db, "REPLACE INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji, cf_etc1) VALUES (@p0, @p1, '시험서식', '1', @p2, @p3, @p4)",
                     Form, Version, System.Text.Encoding.GetEncoding(949).GetBytes(Xml), Jungji, Etc1)
    End Sub

    Private Sub PutField(Db As String, Form As String, Version As String, Seq As Integer, AttrCode As String)
        ParamExecute(DbConnection, Db, "REPLACE INTO certificateformattr (cfa_form, cfa_version, cfa_seq, cfa_formname, cfa_attrcode, cfa_index, cfa_attrname, cfa_type, cfa_row, cfa_col, cfa_size, cfa_maxrows) " &
                     "VALUES (@p0, @p1, @p2, '시험서식', @p3, '000', @p3, 'TEXT', 1, @p2, 10, 0)", Form, Version, Seq, AttrCode)
    End Sub

    Private Sub PutAttr(Db As String, AttrCode As String, Name As String, Base As String)
        ParamExecute(DbConnection, Db, "REPLACE INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_base, ca_length) VALUES (@p0, @p1, 'TEXT', @p2, 10)", AttrCode, Name, Base)
    End Sub

    ''' <summary>Runs the distribution with WSREC.Setup141 naming PcName, then restores it.</summary>
    Private Sub Distribute(PcName As String)
        Dim Saved = WSREC.Setup141
        WSREC.Setup141 = PcName
        Try
            Call New cls제증명().CertificationDistribution()
        Finally
            WSREC.Setup141 = Saved
        End Try
    End Sub

    ''' <summary>A saved 0101 certificate of patient 00001234 (certificatelist and a row for every field, as Frm제증명's save writes them); its cl_auto.</summary>
    Private Function SaveCertificate() As Long
        ParamExecute(DbConnection, WSREC.DBDir, "INSERT INTO certificatelist (cl_saup, cl_form, cl_version, cl_formname, cl_num, cl_chart, cl_yuhyung, cl_suname, cl_jumin, cl_sex, " &
                     "cl_ymd, cl_balhang, cl_jinchal, cl_doctorname, cl_meonheo, cl_hosname, cl_hostel, cl_dc, cl_inuser, cl_indate) VALUES ('01', '0101', " &
                     "(SELECT MAX(cf_version) FROM certificateform WHERE cf_form = '0101'), '진단서', '2026987101', '00001234', '01', '정하늘', @p0, '여', " &
                     "'20261215', '20261215', '01', '김민수', '102345', '한빛병원', '02-3141-1234', '0', 'clerk01', '20261215090000')", "8503122048213")
        Dim ClAuto = CLng(Scalar("SELECT MAX(cl_auto) FROM certificatelist WHERE cl_num = '2026987101'"))
        ParamExecute(DbConnection, WSREC.DBDir, "INSERT INTO certificatelistattr (cla_clauto, cla_row, cla_col, cla_seq, cla_attrcode, cla_attrname, cla_attrseq, cla_value, cla_dc) " &
                     "SELECT @p0, cfa_row, cfa_col, cfa_seq, cfa_attrcode, cfa_attrname, cfa_index, CASE cfa_attrcode WHEN 'tx수진자명' THEN '정하늘' WHEN 'ta상병명칭' THEN '상세불명의 급성 상기도감염' " &
                     "WHEN 'ta상병코드' THEN 'J069' WHEN 'dt발행일' THEN '20261215' WHEN 'lb병원명칭' THEN '한빛병원' WHEN 'tx의사성명' THEN '김민수' ELSE '' END, '0' " &
                     "FROM certificateformattr WHERE cfa_form = '0101' AND cfa_version = (SELECT MAX(cf_version) FROM certificateform WHERE cf_form = '0101')", ClAuto)
        Return ClAuto
    End Function

    Private Sub RemoveTestRows()
        For Each Db In {Central, WSREC.DBDir}
            For Each Stmt In {"DELETE FROM certificateform WHERE cf_form LIKE '987_' OR cf_form = '0907'", "DELETE FROM certificateformattr WHERE cfa_form LIKE '987_'",
                             "DELETE FROM certificateattr WHERE ca_attrcode LIKE 'txHC%'", "DELETE FROM certificateattrsitem WHERE cai_attrcode LIKE 'txHC%'"}
                My_EXECUTE(DbConnection, Stmt, Db)
            Next
        Next
        For Each Stmt In {"DELETE FROM ceruserauth WHERE cua_id = @p0", "DELETE FROM authnew WHERE auth_user = @p0", "DELETE FROM authlog WHERE auth_user = @p0"}
            ParamExecute(DbConnection, WSREC.DBDir, Stmt, TestUser)
        Next
        My_EXECUTE(DbConnection, "DELETE FROM certificatelistattr WHERE cla_clauto IN (SELECT cl_auto FROM certificatelist WHERE cl_num = '2026987101')", WSREC.DBDir)
        My_EXECUTE(DbConnection, "DELETE FROM certificatelist WHERE cl_num = '2026987101'", WSREC.DBDir)
        My_EXECUTE(DbConnection, "DELETE FROM cerlist WHERE cer_num = '2026987101'", WSREC.DBDir)
    End Sub
#End Region
End Class
