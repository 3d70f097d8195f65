Imports System.Reflection
Imports FarPoint.Win.Spread

''' <summary>
''' The main screen's jobs, each through the handler its button, menu or grid calls, on
''' form 0101 of the try data and the patient 00001234; then the rules they rest on. Rows a test adds are removed.
''' </summary>
Public Class MainScreenTests
    Implements IDisposable

    ReadOnly Said As New List(Of String)
    ReadOnly FirstAuto As String
    ReadOnly StartStamp As String = Format(Now, "yyyyMMddHHmmss")
    Dim F As Frm제증명
    Dim SayNo As Boolean

    Sub New()
        Prepare()
        MsgAnswer = Function(text, buttons, icon, caption)
                        Said.Add(text)
                        Return If(buttons = MessageBoxButtons.OK, DialogResult.OK, If(SayNo, DialogResult.No, DialogResult.Yes))
                    End Function
        FirstAuto = Scalar("SELECT IFNULL(MAX(cl_auto), 0) FROM certificatelist")
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        If F IsNot Nothing Then F.Close()
        My_EXECUTE(DbConnection, "DELETE FROM certificatelistattr WHERE cla_clauto > " & FirstAuto, WSREC.DBDir)
        My_EXECUTE(DbConnection, "DELETE FROM certificatelist WHERE cl_auto > " & FirstAuto, WSREC.DBDir)
        My_EXECUTE(DbConnection, "DELETE FROM cerlist WHERE cer_chart = '00001234' AND cer_ymd >= '" & StartStamp & "'", WSREC.DBDir)
    End Sub

    ''' <summary>Calls a handler or routine of the screen by name, as its control would.</summary>
    Private Function Run(Name As String, ParamArray Args() As Object) As Object
        Return Fire(F, Name, Args)
    End Function

    Private Sub Click(Name As String)
        Run(Name, F, EventArgs.Empty)
    End Sub

    ''' <summary>Opens the main screen as the start does, for the user.</summary>
    Private Sub Open(User As String)
        F = DirectCast(Start.OpenScreen(User, False), Frm제증명)
    End Sub

    ''' <summary>Double-clicks the form tree's row of a form, as the user picks a certificate type.</summary>
    Private Sub Pick(Form As String)
        Dim List = F.sprFormList.Sheets(0)
        Dim Row = ColumnValues(List, List.Columns("Form").Index).IndexOf(Form)
        Assert.True(Row >= 0, "form " & Form & " not in the tree")
        Run("sprFormList_CellDoubleClick", F.sprFormList, New CellClickEventArgs(Nothing, Row, 0, 0, 0, MouseButtons.Left, False, False))
    End Sub

    ''' <summary>What the 인적 button does once its search dialog gave back chart 00001234.</summary>
    Private Sub LoadPatient()
        Run("InjukSetting", "00001234", "01", "정하늘", False)
        Run("JinryoSkListRead", CertAttrRecord.Chart, CertAttrRecord.Yuhyung)
        Run("BalHangCellValueChange")
    End Sub

    ''' <summary>Double-clicks a row of the issue list: the row of the serial, or the given row.</summary>
    Friend Shared Sub Reopen(F As Frm제증명, Optional Num As String = "", Optional Row As Integer = -1)
        Dim List = F.sprList.Sheets(0)
        If Row < 0 Then Row = Enumerable.Range(0, List.RowCount).First(Function(r) TypeOf List.Cells(r, 0).Tag Is CAttrRecord AndAlso DirectCast(List.Cells(r, 0).Tag, CAttrRecord).Num = Num)
        Fire(F, "spr_CellDoubleClick", F.sprList, New CellClickEventArgs(Nothing, Row, 0, 0, 0, MouseButtons.Left, False, False))
    End Sub

    ''' <summary>The value of a field of the open certificate.</summary>
    Private Function Field(Code As String) As String
        Dim R, C As Integer
        Assert.True(FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, Code, "", R, C), Code)
        Return F.sprForm.Sheets(0).Cells(R, C).Value & ""
    End Function

    Private Function Saved(Optional Cols As String = "cl_num") As List(Of String)
        Return My_SELECT(DbConnection, "SELECT CONCAT_WS('|'," & Cols & ") FROM certificatelist WHERE cl_auto > " & FirstAuto & " ORDER BY cl_auto", WSREC.DBDir).
            Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToList()
    End Function

    ' ---- the jobs ----

    ' The clerk's screen opens with her forms; a double-click on 진단서 lays out a blank certificate with the
    ' hospital's data, the next serial of the year and the type set for the issue list.
    <Fact>
    Public Sub PickAFormFromTheTree()
        Open("clerk01")
        Pick("0101")
        Assert.Equal("0101 진단서", F.cmbGubun.Text)
        Assert.Equal("한빛병원", Field("lb병원명칭"))
        Assert.Equal(Format(Val(Run("maxYeonNO", Format(Now, "yyyyMMdd"), "0101")), "0000-000000"), Field("lb연번호"))
        Assert.False(F.bBtn새로저장.Enabled)
    End Sub

    ' Enter in the name box refills the tree with the forms whose name holds the text.
    <Fact>
    Public Sub FilterTheTreeByName()
        Open("ADMINISTRATOR")
        Dim List = F.sprFormList.Sheets(0)
        F.txtSearch.Text = "없는서식"
        Run("txtSearch_KeyDown", F.txtSearch, New KeyEventArgs(Keys.Enter))
        Assert.DoesNotContain("0101", ColumnValues(List, List.Columns("Form").Index))
        F.txtSearch.Text = "진단"
        Run("txtSearch_KeyDown", F.txtSearch, New KeyEventArgs(Keys.Enter))
        Assert.Contains("0101", ColumnValues(List, List.Columns("Form").Index))
    End Sub

    ' 서식내려받기 on a form row copies that template from the central server into the hospital DB.
    <Fact>
    Public Sub DownloadOneTemplate()
        Open("ADMINISTRATOR")
        Dim Where = " WHERE cf_form = '0101' AND cf_version = '20260101'"
        My_EXECUTE(DbConnection, "UPDATE certificateform SET cf_etc2 = 'old'" & Where, WSREC.DBDir)
        F.FormContextMenu.Tag = "0101|20260101"
        Click("서식내려받기_Click")
        Assert.Contains("성공적으로 다운로드했습니다.", Said)
        Assert.Equal("", Scalar("SELECT cf_etc2 FROM certificateform" & Where))
        Assert.Equal(Scalar("SELECT MD5(CONVERT(CONVERT(cf_file USING euckr) USING utf8mb4)) FROM certificateform" & Where, "certification"),
                     Scalar("SELECT MD5(cf_file) FROM certificateform" & Where))
    End Sub

    ' A chart number typed with Enter is padded to eight digits and becomes the list's patient filter.
    <Fact>
    Public Sub ChartNumberEnterSetsThePatientFilter()
        Open("clerk01")
        F.txtChart.Text = "1234"
        Run("txtChart_KeyDown", F.txtChart, New KeyEventArgs(Keys.Enter))
        Assert.Equal("00001234", F.txtChart.Text)
        Assert.Equal("정하늘", F.txtSuname.Text)
    End Sub

    ' Loading the patient fills name, resident number (back digits hidden on screen), address and doctor.
    <Fact>
    Public Sub LoadAPatientIntoTheCertificate()
        Open("clerk01")
        Pick("0101")
        LoadPatient()
        Assert.Equal("정하늘", Field("tx수진자명"))
        Assert.StartsWith("850312-2", Field("lb주민번호"))
        Assert.Equal("00001234", Field("lb차트번호"))
        Assert.NotEqual("", Field("tx주소AREA"))
        Assert.Equal("김민수", Field("tx의사성명"))
        Assert.Equal("정하늘", F.txtSinchungUser.Text)
    End Sub

    ' The admin saves, the row is listed, reopens with the resident number whole, saves a change over
    ' it, and 새로저장 adds the next serial; the issue list by period leaves it out when the period ends before today.
    <Fact>
    Public Sub SaveReopenAndSaveAsNew()
        Open("ADMINISTRATOR")
        Pick("0101")
        LoadPatient()
        Dim Num = CertAttrRecord.Num
        Click("dBtnSave_Click")
        Assert.Equal({Num & "|00001234|0"}, Saved("cl_num, cl_chart, cl_dc"))
        Assert.NotEqual("8503122048213", Saved("cl_jumin")(0))
        Assert.Equal("8503122048213", Scalar("SELECT " & Decryptsql("cl_jumin", "") & " FROM certificatelist WHERE cl_num = '" & Num & "' AND cl_dc <> '1'"))

        Reopen(F, Num)
        Assert.Equal(Num, CertAttrRecord.Num)
        Assert.Equal("8503122048213", CertAttrRecord.Jumin)
        Assert.True(F.bBtn새로저장.Enabled)
        Dim R, C As Integer
        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx비고", "", R, C)
        F.sprForm.Sheets(0).Cells(R, C).Value = "보험 제출용"
        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx피보주민번호", "", R, C)
        F.sprForm.Sheets(0).SetActiveCell(R, C)
        F.sprForm.Sheets(0).Cells(R, C).Value = "6001011234567"
        Run("sprForm_Change", F.sprForm, New ChangeEventArgs(Nothing, R, C))
        Click("dBtnSave_Click")
        Assert.Equal({Num & "|ADMINISTRATOR"}, Saved("cl_num, cl_upuser"))
        Assert.Equal("보험 제출용", Scalar("SELECT cla_value FROM certificatelistattr WHERE cla_attrcode = 'tx비고' AND cla_clauto > " & FirstAuto))
        Reopen(F, Num)
        Assert.Equal("보험 제출용", Field("tx비고"))
        Assert.Equal("600101-1******", Field("tx피보주민번호"))
        Dim NextNum = Run("maxYeonNO", Format(Now, "yyyyMMdd"), "0101")
        Run("bBtn새로저장_ItemClick", F, Nothing)
        Assert.Equal({Num, NextNum}, Saved())

        F.StartDate.Value = Today.AddDays(-30) : F.dtpEymd.Value = Today.AddDays(-1)
        Click("sBtnSeek_Click")
        Assert.Equal(0, F.sprList.Sheets(0).RowCount)
        Click("sBtnAll_Click")
        Assert.True(F.sprList.Sheets(0).RowCount >= 2)
    End Sub

    ' The clerk (print right, no save right) prints: the certificate is saved and a cerlist row names the applicant.
    <Fact>
    Public Sub PrintWritesTheIssueLog()
        Open("clerk01")
        Pick("0101")
        LoadPatient()
        Dim Num = CertAttrRecord.Num
        Click("sBtnPrint_Click")
        Assert.Equal({Num}, Saved())
        Assert.Equal("정하늘|본인|clerk01", Scalar("SELECT CONCAT_WS('|', cer_etc3, cer_etc4, cer_id) FROM cerlist WHERE cer_num = '" & Num & "' AND cer_ymd >= '" & StartStamp & "'"))
    End Sub

    ' The issue list goes to the printer (a PDF page).
    <Fact>
    Public Sub PrintTheIssueList()
        Open("ADMINISTRATOR")
        Pick("0101")
        LoadPatient()
        Click("dBtnSave_Click")
        Dim Pdf = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim Before = If(IO.Directory.Exists(Pdf), IO.Directory.GetFiles(Pdf).Length, 0)
        Click("sBtnListPrint_Click")
        Assert.Contains("출력하시겠습니까?", Said)
        For i = 1 To 40
            If IO.Directory.Exists(Pdf) AndAlso IO.Directory.GetFiles(Pdf).Length > Before Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Assert.True(IO.Directory.GetFiles(Pdf).Length > Before, "no page printed")
    End Sub

    ' The admin voids a reopened certificate (asked first; No keeps it): the row is marked and leaves the list; cancel
    ' clears what was typed.
    <Fact>
    Public Sub VoidAndCancel()
        Open("ADMINISTRATOR")
        Pick("0101")
        LoadPatient()
        Dim Num = CertAttrRecord.Num
        Click("dBtnSave_Click")
        Reopen(F, Num)
        Dim Listed = F.sprList.Sheets(0).RowCount
        SayNo = True
        Click("sBtnDelete_Click")
        Assert.Equal({"0|"}, Saved("cl_dc, cl_dcuser"))
        SayNo = False
        Click("sBtnDelete_Click")
        Assert.Equal({"삭제하시겠습니까?", "삭제하시겠습니까?"}, Said)
        Assert.Equal({"1|ADMINISTRATOR"}, Saved("cl_dc, cl_dcuser"))
        Assert.Equal(Listed - 1, F.sprList.Sheets(0).RowCount)

        LoadPatient()
        Dim R, C As Integer
        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx비고", "", R, C)
        F.sprForm.Sheets(0).Cells(R, C).Value = "메모"
        Click("sBtnCancel_Click")
        Assert.Equal("", Field("tx비고"))
    End Sub

    ' ---- the rules ----

    ' Rights per action (ceruserauth): the clerk may not save or void 0101; with no right row for a form, reading and
    ' printing it are refused too. Nothing is written.
    <Fact>
    Public Sub RightsPerActionAreEnforced()
        Open("clerk01")
        Pick("0101")
        LoadPatient()
        Click("dBtnSave_Click")
        CertAttrRecord.Auto = 1
        Click("sBtnDelete_Click")
        CertAttrRecord.Form = "0105"
        CertAttrRecord.FormName = "사망진단서"
        Click("sBtnPrint_Click")
        F.sprList.Sheets(0).RowCount = 1
        F.sprList.Sheets(0).Cells(0, 0).Tag = New CAttrRecord With {.Form = "0105", .FormName = "사망진단서", .Chart = "00001234"}
        Reopen(F, Row:=0)
        Assert.Equal({"저장", "삭제", "인쇄", "조회"}, Said.Select(Function(s) Mid(s, InStr(s, "`") + 1, 2)))
        Assert.Empty(Saved())
    End Sub

    ' Required fields: no patient, no save (printing then gives the blank form only); printing with a patient needs the
    ' applicant and the relation. Nothing is saved or logged.
    <Fact>
    Public Sub ChartApplicantAndRelationAreRequired()
        Open("ADMINISTRATOR")
        Pick("0101")
        Click("dBtnSave_Click")
        Click("sBtnPrint_Click")
        LoadPatient()
        F.txtRelationship.Text = ""
        Click("sBtnPrint_Click")
        Assert.Equal({"연번호, 병록번호, 진단일은 반드시 입력을 하십시오.", "폼지를 출력하시겠습니까?", "발급 신청인과 환자와의 관계를 입력해주세요."}, Said)
        Assert.Empty(Saved())
        Assert.Equal("", Scalar("SELECT cer_num FROM cerlist WHERE cer_chart = '00001234' AND cer_ymd >= '" & StartStamp & "'"))
    End Sub

    ' A doctor suspended before today can't sign a new save.
    <Fact>
    Public Sub ASuspendedDoctorIsRefusedForANewSave()
        Open("ADMINISTRATOR")
        Pick("0101")
        LoadPatient()
        My_EXECUTE(DbConnection, "UPDATE doctor SET doctor_jungji = '" & Format(Today.AddDays(-1), "yyyyMMdd") & "' WHERE doctor_code = '01'", WSREC.DBDir)
        Try
            Run("bBtn새로저장_ItemClick", F, Nothing)
        Finally
            My_EXECUTE(DbConnection, "UPDATE doctor SET doctor_jungji = '' WHERE doctor_code = '01'", WSREC.DBDir)
        End Try
        Assert.Contains("사용중지된 의사의 서식입니다. 새로 저장할 수 없습니다.", Said)
        Assert.Empty(Saved())
    End Sub

    ' Serials: the year then six digits, per form; the first of a year is 000001, after the highest one of the form
    ' and year comes the next, and a voided serial is not counted. A typed serial with a letter is refused; one left empty
    ' is given the next on save.
    <Fact>
    Public Sub SerialsRunPerFormAndYear()
        Open("ADMINISTRATOR")
        Pick("0101")
        LoadPatient()
        Dim R, C As Integer
        FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "lb연번호", "", R, C)
        F.sprForm.Sheets(0).Cells(R, C).Value = Format(Now, "yyyy") & "-00000a"
        Click("dBtnSave_Click")
        Assert.Equal({"연번호가 기존 연번호보다 작거나 자리수가 맞지 않습니다." & vbNewLine & "연번호를 확인해주세요."}, Said)
        Dim Num = Run("maxYeonNO", Format(Now, "yyyyMMdd"), "0101")
        F.sprForm.Sheets(0).Cells(R, C).Value = ""
        Click("dBtnSave_Click")
        Assert.Equal({Num}, Saved())
        Assert.Equal("2039000001", Run("maxYeonNO", "20390101", "0101"))
        For Each Row In {"'0101','2039000007','0'", "'0101','2039000009','1'", "'9901','2039000020','0'", "'0101','2038000030','0'"}
            My_EXECUTE(DbConnection, "INSERT INTO certificatelist (cl_form, cl_num, cl_dc) VALUES (" & Row & ")", WSREC.DBDir)
        Next
        Assert.Equal("2039000008", Run("maxYeonNO", "20390615", "0101"))
    End Sub
End Class
