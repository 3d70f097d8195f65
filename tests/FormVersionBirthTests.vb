Imports FarPoint.Win.Spread
Imports pelnodexModCommon
Imports ralrito.InputHelperTests

''' <summary>
''' The main screen's older template version (form 0918) and birth-notice integration (form 0401),
''' on the try templates of stubs/db/forms.sql, the screen opened as the program opens it (Start.OpenScreen, then a
''' double-click on the form's tree row).
''' </summary>
Public Class FormVersionBirthTests
    ' Opens the main screen as the user and loads the form as a double-click on its tree row does.
    Friend Shared Function OpenForm(Form As String, Optional User As String = "ADMINISTRATOR") As Frm제증명
        Prepare()
        Dim F = DirectCast(Start.OpenScreen(User, False), Frm제증명)
        Dim List = F.sprFormList.Sheets(0)
        Dim Row = ColumnValues(List, List.Columns("Form").Index).IndexOf(Form)
        Assert.True(Row >= 0, "form " & Form & " not in the tree")
        Fire(F, "sprFormList_CellDoubleClick", F.sprFormList, New CellClickEventArgs(Nothing, Row, 1, 0, 0, MouseButtons.Left, False, False))
        Return F
    End Function

    ' The closing line of the loaded layout (row 22, column 1 of both 0918 versions).
    Private Shared Function ClosingLine(F As Frm제증명) As String
        Return F.sprForm.Sheets(0).Cells(22, 1).Value & ""
    End Function

    ' 0918 opens in its newest version with the button shown; the button loads the older layout (20220119) and
    ' 취소 brings the newest back.
    <Fact>
    Public Sub OlderVersionIsLoadedAndCancelReturnsToTheNewest()
        Dim F = OpenForm("0918")
        Try
            Assert.True(F.sBtn이전서식불러오기.Visible)
            Assert.Equal("20260101|위와 같이 진단합니다.", CertAttrRecord.Version & "|" & ClosingLine(F))
            F.sBtn이전서식불러오기.PerformClick()
            Assert.Equal("20220119|위와 같이 진단함 (2022년 서식)", CertAttrRecord.Version & "|" & ClosingLine(F))
            Fire(F, "sBtnCancel_Click", F, EventArgs.Empty)
            Assert.Equal("20260101|위와 같이 진단합니다.", CertAttrRecord.Version & "|" & ClosingLine(F))
        Finally
            F.Close()
        End Try
    End Sub

    ' Rule: the older version is the newest one up to the form's cut-off (0918: 20220119), not an earlier one nor one
    ' between the cut-off and the current version; a form without a cut-off (0101) keeps its version.
    <Fact>
    Public Sub OlderVersionIsTheNewestUpToTheCutOff()
        For Each V In {"20210101", "20230101"}
            My_EXECUTE(DbConnection, "INSERT INTO certificateform (cf_form, cf_version, cf_formname, cf_class, cf_file) SELECT cf_form, '" & V &
                       "', cf_formname, cf_class, cf_file FROM certificateform WHERE cf_form = '0918' AND cf_version = '20260101'", WSREC.DBDir)
        Next
        Dim F = OpenForm("0918")
        Try
            F.sBtn이전서식불러오기.PerformClick()
            Assert.Equal("20220119", CertAttrRecord.Version)
            F.Close()
            F = Open0101()
            F.sBtn이전서식불러오기.PerformClick()
            Assert.Equal("0101|20260101", CertAttrRecord.Form & "|" & CertAttrRecord.Version)
        Finally
            F.Close()
            My_EXECUTE(DbConnection, "DELETE FROM certificateform WHERE cf_form = '0918' AND cf_version IN ('20210101', '20230101')", WSREC.DBDir)
        End Try
    End Sub

    ' With birth-notice linking on (baselist JJM/birthinfo in the try data), 0401 shows the birth-notice button. A saved
    ' 0401 keeps its birth time on reopen, and its notice goes to the notice service (whose stand-in keeps it) with the
    ' baby's number made from the birth date and the birth time as HHmm. The main screen won't close while the notice is
    ' unsent; once it is sent from the 출산통보관리시스템 list, it closes.
    <Fact>
    Public Sub BirthNoticeIsKeptUntilSentAndHoldsTheClose()
        Dim FirstAuto = Scalar("SELECT IFNULL(MAX(cl_auto), 0) FROM certificatelist")
        Dim F As Frm제증명 = Nothing
        Try
            F = OpenForm("0401")
            Assert.True(F.sBtnBirth.Visible)
            LoadPatient(F, "00001234", "01", "정하늘")
            InputHelperTests.Cell(F, "tx출생아성명").Value = "정아기"
            InputHelperTests.Cell(F, "dt출생일").Value = New Date(2026, 12, 14)
            Dim Time = InputHelperTests.Cell(F, "dt출생시간")
            F.sprForm.Sheets(0).SetText(Time.Row.Index, Time.Column.Index, "14:30")
            Dim R, C As Integer
            Assert.True(mod제증명.FormAttrSeek("0401", CertAttrRecord.Version, "co출생아성별", "", R, C, "", True, "001"))
            F.sprForm.Sheets(0).Cells(R, C).Value = True  ' 여
            Dim Num = CertAttrRecord.Num
            Fire(F, "dBtnSave_Click", F, EventArgs.Empty)
            Assert.Equal("정아기|2612144000000|1430|N", Scalar("SELECT CONCAT_WS('|', bn_babyname, bn_babyjumin, bn_birthtime, bn_sent) FROM birthnotice"))
            ' A baby not yet named, born at a time not given: its notice is kept with those fields empty.
            LoadPatient(F, "00001234", "01", "정하늘")
            InputHelperTests.Cell(F, "dt출생일").Value = New Date(2026, 12, 12)
            F.sprForm.Sheets(0).Cells(R, C).Value = True
            Fire(F, "dBtnSave_Click", F, EventArgs.Empty)
            Assert.Equal("|2612124000000||N", Scalar("SELECT CONCAT_WS('|', bn_babyname, bn_babyjumin, bn_birthtime, bn_sent) FROM birthnotice ORDER BY bn_auto DESC LIMIT 1"))
            MainScreenTests.Reopen(F, Num)
            Assert.Equal("1430|14:30", Scalar("SELECT cla_value FROM certificatelistattr WHERE cla_attrcode = 'dt출생시간' AND cla_clauto > " & FirstAuto) &
                         "|" & F.sprForm.Sheets(0).GetText(Time.Row.Index, Time.Column.Index))
            F.Close()
            Assert.False(F.IsDisposed)
            InputHelperTests.WhenShown("BirthNoticeDialog", Sub(W)
                                                                 Dim Notices = InputHelperTests.Descendants(W).OfType(Of ListView)().Single()
                                                                 For Each Notice As ListViewItem In Notices.Items
                                                                     Notice.Checked = True
                                                                 Next
                                                                 InputHelperTests.Descendants(W).OfType(Of Button)().First(Function(b) b.Text = "전송").PerformClick()
                                                                 W.Close()
                                                             End Sub)
            Fire(F, "sBtnBirth_Click", F.sBtnBirth, EventArgs.Empty)
            Assert.Equal("Y,Y", Scalar("SELECT GROUP_CONCAT(bn_sent) FROM birthnotice"))
            F.Close()
            Assert.True(F.IsDisposed)
        Finally
            My_EXECUTE(DbConnection, "DELETE FROM birthnotice", WSREC.DBDir)
            If F IsNot Nothing AndAlso Not F.IsDisposed Then F.Close()
            My_EXECUTE(DbConnection, "DELETE FROM certificatelistattr WHERE cla_clauto > " & FirstAuto, WSREC.DBDir)
            My_EXECUTE(DbConnection, "DELETE FROM certificatelist WHERE cl_auto > " & FirstAuto, WSREC.DBDir)
        End Try
    End Sub
End Class
