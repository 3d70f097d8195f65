Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>The six dialogs the first commit lacked, each opened the way the program opens it and doing its job.</summary>
Public Class MissingFormTests

    ''' <summary>
    ''' Builds a left-button cell click on the given row, in column 0, with no sheet view and no
    ''' modifier keys, so that a form's click handler can be called through Fire.
    ''' </summary>
    Private Shared Function Click(Row As Integer) As CellClickEventArgs
        Return New CellClickEventArgs(Nothing, Row, 0, 0, 0, MouseButtons.Left, False, False)
    End Function

    ' The host's CertificationList (Start /list): the register lists the certificates printed in the period searched, and
    ' a double-click shows the row's own patient's certificate: 정하늘's voided serial T-REG-1 was given again to 최동현.
    <Fact>
    Public Sub TheRegisterShowsEachRowsOwnCertificate()
        Prepare()
        ' Two certificatelist rows share the serial T-REG-1. The first patient's row has cl_dc '1'
        ' (voided) and the second patient's has cl_dc '0', so the register must choose by chart
        ' and not by serial alone.
        My_EXECUTE(DbConnection, "INSERT INTO certificatelist (cl_form, cl_num, cl_chart, cl_suname, cl_dc) VALUES " &
                   "('0101', 'T-REG-1', '00001234', '정하늘', '1'), ('0101', 'T-REG-1', '00001235', '최동현', '0')", WSREC.DBDir)
        ' Auto is the cl_auto of the one live row; the jindanlist check and the cleanup of
        ' certificatelistattr both key on it.
        Dim Auto = Scalar("SELECT cl_auto FROM certificatelist WHERE cl_num = 'T-REG-1' AND cl_dc = '0'")
        ' The attribute row belongs to the live certificate only, so the voided one has no
        ' attributes to show.
        My_EXECUTE(DbConnection, $"INSERT INTO certificatelistattr (cla_clauto, cla_attrcode, cla_value, cla_dc) VALUES ({Auto}, 'tx수진자명', '최동현', '0')", WSREC.DBDir)
        ' cerlist is the print log. It holds T-REG-1 for each patient in November, plus T-REG-2
        ' for the first patient in October, which lies outside the period searched below and must
        ' not be listed.
        My_EXECUTE(DbConnection, "INSERT INTO cerlist (cer_form, cer_num, cer_ymd, cer_balhang, cer_chart, cer_suname, cer_maesu) VALUES " &
                   "('0101', 'T-REG-1', '20261110093000', '20261110', '00001234', '정하늘', 1), ('0101', 'T-REG-1', '20261111093000', '20261111', '00001235', '최동현', 1), " &
                   "('0101', 'T-REG-2', '20261010093000', '20261010', '00001234', '정하늘', 1)", WSREC.DBDir)
        ' With True, OpenScreen opens the register screen, as the cast requires. The screen also
        ' writes a loginlog row, which the cleanup removes by F.Logauto.
        Dim F = DirectCast(Start.OpenScreen("ADMINISTRATOR", True), Frm제증명발행대장)
        Try
            ' The period from 1 to 30 November 2026 covers both T-REG-1 print dates (20261110,
            ' 20261111) but not T-REG-2's 20261010.
            F.dtiSymd.Value = #11/1/2026# : F.dtiEymd.Value = #11/30/2026#
            For Each Name In {"정하늘", "최동현"}
                ' Each patient's search must give exactly one row, with serial T-REG-1 in column
                ' 4. A double-click on that row 0 then opens the row's own certificate.
                F.txtSearch.Text = Name
                F.BtnSeek.PerformClick()
                Assert.Equal({"T-REG-1"}, ColumnValues(F.sprList.ActiveSheet, 4))
                Fire(F, "sprList_CellDoubleClick", F.sprList, Click(0))
            Next
            ' Her voided certificate is not shown (nor logged); his is, against his chart.
            Assert.Equal("00001235:" & Auto, Scalar("SELECT GROUP_CONCAT(jl_chart, ':', jl_clauto) FROM jindanlist WHERE jl_num = 'T-REG-1'"))
        Finally
            ' The cleanup runs even when an assertion fails. It closes the form, then deletes
            ' every row the test inserted and the jindanlist rows the double-click logged.
            F.Close()
            My_EXECUTE(DbConnection, "DELETE FROM cerlist WHERE cer_num LIKE 'T-REG-%'", WSREC.DBDir)
            My_EXECUTE(DbConnection, "DELETE FROM certificatelistattr WHERE cla_clauto = " & Auto, WSREC.DBDir)
            My_EXECUTE(DbConnection, "DELETE FROM certificatelist WHERE cl_num = 'T-REG-1'", WSREC.DBDir)
            My_EXECUTE(DbConnection, "DELETE FROM jindanlist WHERE jl_num = 'T-REG-1'", WSREC.DBDir)
            My_EXECUTE(DbConnection, "DELETE FROM loginlog WHERE ll_auto = " & F.Logauto, WSREC.DBDir)
        End Try
    End Sub

    ' 서식다운로드 (settings menu): a template the editor wrote to the central server (cp949 bytes) arrives in the
    ' hospital database as its text, with its field map and the seal's place (cfa_etc1); the hospital's default of a
    ' field (기본값저장: ca_base 1, ca_basetext) stays.
    <Fact>
    Public Sub TheDownloadBringsAServerTemplateAndKeepsTheDefaults()
        Prepare()
        ' The template text is compared exactly after a round trip through cp949 bytes, so it may
        ' hold only characters that cp949 encodes.
        Const Xml As String = "<?xml version=""1.0""?><Spread><Sheet Name=""시험 진단서"" /></Spread>"
        ' The form goes into the "certification" database (the central server), with cf_file bound
        ' as the parameter @f holding the cp949 bytes.
        My_EXECUTE_P(DbConnection, "INSERT INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file, cf_jungji) " &
                     "VALUES ('T901', '20261201', '시험 진단서', '1', @f, '99991231')", "certification", "@f", Text.Encoding.GetEncoding(949).GetBytes(Xml))
        ' Sequence 1 has an empty cfa_etc1 and sequence 2 is the seal with its position string.
        ' The assertion expects both to reach the hospital database unchanged, in order.
        My_EXECUTE(DbConnection, "INSERT INTO certificateformattr (cfa_form, cfa_version, cfa_seq, cfa_formname, cfa_attrcode, cfa_attrname, cfa_type, cfa_row, cfa_col, cfa_etc1) VALUES " &
                   "('T901', '20261201', 1, '시험 진단서', 'txT901시험', '시험항목', 'TEXT', 3, 2, ''), ('T901', '20261201', 2, '시험 진단서', 'tx병원직인', '병원 직인', 'TEXT', 4, 2, '655,548,50,50')", "certification")
        ' Each entry is "database|default text". The server copy gets "서버 기본값" and the hospital
        ' copy "안정 가료 요함", so the later assertion shows that the download left the hospital's
        ' default in place.
        For Each Row In {"certification|서버 기본값", WSREC.DBDir & "|안정 가료 요함"}
            My_EXECUTE(DbConnection, $"INSERT INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_base, ca_basetext) VALUES ('txT901시험', '시험항목', 'TEXT', '1', '{Split(Row, "|")(1)}')", Split(Row, "|")(0))
        Next
        ' The dialog is constructed and shown directly, not opened through Start.
        Dim F As New Frm서식다운로드
        Try
            F.Show()
            With F.sprList.ActiveSheet
                ' Only the row whose column 1 holds T901 gets its column 0 checkbox ticked, so
                ' only that form is downloaded. Appending "" turns an empty cell into "" before
                ' the comparison.
                For r = 0 To .RowCount - 1
                    .Cells(r, 0).Value = (.Cells(r, 1).Value & "" = "T901")
                Next
            End With
            F.BtnDownload.PerformClick()
            ' CAST to CHAR reads the stored blob back as text in the hospital database; it must
            ' equal the original XML.
            Assert.Equal(Xml, Scalar("SELECT CAST(cf_file AS CHAR) FROM certificateform WHERE cf_form = 'T901' AND cf_version = '20261201'"))
            Assert.Equal("1:,2:655,548,50,50", Scalar("SELECT GROUP_CONCAT(cfa_seq, ':', cfa_etc1 ORDER BY cfa_seq) FROM certificateformattr WHERE cfa_form = 'T901' AND cfa_version = '20261201'"))
            Assert.Equal("1|안정 가료 요함", Scalar("SELECT CONCAT(ca_base, '|', ca_basetext) FROM certificateattr WHERE ca_attrcode = 'txT901시험'"))
        Finally
            F.Close()
            ' Each delete runs in both the central and the hospital database, because the test
            ' seeded one and the download filled the other.
            For Each Db In {"certification", WSREC.DBDir}
                My_EXECUTE(DbConnection, "DELETE FROM certificateform WHERE cf_form = 'T901'", Db)
                My_EXECUTE(DbConnection, "DELETE FROM certificateformattr WHERE cfa_form = 'T901'", Db)
                My_EXECUTE(DbConnection, "DELETE FROM certificateattr WHERE ca_attrcode = 'txT901시험'", Db)
            Next
        End Try
    End Sub

    ' 기본값저장 (settings menu): a default typed for a certificate's field becomes the attribute's base text.
    <Fact>
    Public Sub ADefaultIsSavedAsTheFieldsBaseText()
        Prepare()
        ' Form T902 has one TEXT field in the hospital database, and its attribute starts with
        ' ca_base '0', meaning no default.
        My_EXECUTE(DbConnection, "INSERT INTO certificateform (cf_form, cf_version, cf_formname, cf_jungji) VALUES ('T902', '20261201', '시험 소견서', '99991231')", WSREC.DBDir)
        My_EXECUTE(DbConnection, "INSERT INTO certificateformattr (cfa_form, cfa_version, cfa_seq, cfa_attrcode, cfa_attrname, cfa_type) VALUES ('T902', '20261201', 1, 'txT902시험', '시험항목', 'TEXT')", WSREC.DBDir)
        My_EXECUTE(DbConnection, "INSERT INTO certificateattr (ca_attrcode, ca_attrname, ca_type, ca_base) VALUES ('txT902시험', '시험항목', 'TEXT', '0')", WSREC.DBDir)
        Dim F As New Frm기본값저장
        Try
            F.Show()
            ' The row is found by the form code in column 0. Clicking it loads that form's fields
            ' into sprAttr.
            Fire(F, "sprFormList_CellClick", F.sprFormList, Click(ColumnValues(F.sprFormList.ActiveSheet, 0).IndexOf("T902")))
            ' The form's only field must appear in row 0, with its code in column 1.
            Assert.Equal("txT902시험", F.sprAttr.ActiveSheet.Cells(0, 1).Value & "")
            ' Column 3 holds the default text. Saving must set ca_base to '1' and store the text
            ' as ca_basetext.
            F.sprAttr.ActiveSheet.Cells(0, 3).Value = "안정 가료 요함"
            F.BtnSave.PerformClick()
            Assert.Equal("1|안정 가료 요함", Scalar("SELECT CONCAT(ca_base, '|', ca_basetext) FROM certificateattr WHERE ca_attrcode = 'txT902시험'"))
        Finally
            F.Close()
            My_EXECUTE(DbConnection, "DELETE FROM certificateform WHERE cf_form = 'T902'", WSREC.DBDir)
            My_EXECUTE(DbConnection, "DELETE FROM certificateformattr WHERE cfa_form = 'T902'", WSREC.DBDir)
            My_EXECUTE(DbConnection, "DELETE FROM certificateattr WHERE ca_attrcode = 'txT902시험'", WSREC.DBDir)
        End Try
    End Sub

    ' 약속코드등록 (the sheet's pop-up menu): a phrase saved for a field is stored in certificateso and found again.
    <Fact>
    Public Sub APhraseCodeIsSavedAndFound()
        Prepare()
        Dim F As New Frm약속코드등록
        Try
            ' The form name, field and gubun are set before Show, as a caller would hand them in.
            ' YanghanGubun is stored as so_gubun, '1' here.
            F.txtFormName.Text = "진단서" : F.txtAttrCode.Text = "taT903시험" : F.txtAttrName.Text = "시험소견"
            F.YanghanGubun = "1"
            F.Show()
            F.txtCode.Text = "T1" : F.txtMyung.Text = "상기 환자는 안정 가료 요함"
            F.BtnSave.PerformClick()
            Assert.Equal("1|시험소견|상기 환자는 안정 가료 요함", Scalar("SELECT CONCAT(so_gubun, '|', so_attrname, '|', so_text) FROM certificateso WHERE so_attrcode = 'taT903시험' AND so_code = 'T1'"))
            ' The search is by a fragment of the phrase text. Enter in txtSearch runs it, and the
            ' only code found must be T1.
            F.txtSearch.Text = "가료"
            Fire(F, "txtSearch_KeyDown", F.txtSearch, New KeyEventArgs(Keys.Enter))
            Assert.Equal({"T1"}, ColumnValues(F.sprSo.ActiveSheet, 0))
        Finally
            F.Close()
            My_EXECUTE(DbConnection, "DELETE FROM certificateso WHERE so_attrcode = 'taT903시험'", WSREC.DBDir)
        End Try
    End Sub

    ' 판독기록 (main screen): the patient's imaging readings are listed and the one double-clicked is handed back.
    <Fact>
    Public Sub TheReadingHistoryHandsBackTheChosenReading()
        Prepare()
        Dim F As New Frm판독소견과거력
        Try
            ' DataQuery loads the readings of kind "09" for chart 00001235 from the try data and
            ' must report success. The two rows appear in this order.
            Assert.True(F.DataQuery("00001235", "최동현", "09"))
            Assert.Equal({"흉부 단순촬영 (PA)", "흉부 CT (조영제 사용)"}, ColumnValues(F.spr.ActiveSheet, 1))
            F.Show()
            ' Double-clicking row 1, the CT reading, hands its text back through Jotext.
            Fire(F, "spr_CellDoubleClick", F.spr, Click(1))
            Assert.Equal("우하엽 경결 및 주변 간유리음영. 흉수 없음. 폐렴 소견.", F.Jotext)
        Finally
            ' The test adds no rows, so closing the form is the only cleanup.
            F.Close()
        End Try
    End Sub

    ' Attribute 등록 (template editor): a new attribute is added to the central server's catalog.
    <Fact>
    Public Sub ANewAttributeIsAddedOnTheCentralServer()
        Prepare()
        Dim F As New FrmAttribute등록
        Try
            F.Show()
            ' BtnNew is clicked before the code, name, length and type are entered.
            F.BtnNew.PerformClick()
            F.txtAttrCode.Text = "txT904시험" : F.txtAttrName.Text = "시험항목" : F.txtLength.Text = "40"
            ' The type is picked by its text among the combo's items.
            F.cmbType.SelectedIndex = F.cmbType.Items.IndexOf("TEXT")
            F.BtnSave.PerformClick()
            ' The row is read from the "certification" database, where the cleanup also deletes
            ' it.
            Assert.Equal("시험항목|TEXT|40", Scalar("SELECT CONCAT(ca_attrname, '|', ca_type, '|', ca_length) FROM certificateattr WHERE ca_attrcode = 'txT904시험'", "certification"))
        Finally
            F.Close()
            My_EXECUTE(DbConnection, "DELETE FROM certificateattr WHERE ca_attrcode = 'txT904시험'", "certification")
        End Try
    End Sub
End Class
