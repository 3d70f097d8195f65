Imports FarPoint.Win.Spread
Imports ralrito.InputHelperTests

''' <summary>
''' The rules the main screen's input helpers rest on: exclusive check-box groups, period and age arithmetic, diagnosis
''' code formatting and the typed-code replacement in the overlay. Run through the screen on the 0101 template.
''' </summary>
Public Class InputRuleTests
    ' The two check boxes of the 0101 item "coilbanadd" exclude each other and switch the title (cell (1,1)) between
    ' 추가진단서 and 진단서.
    <Fact>
    Public Sub CheckBoxesOfOneItemExcludeEachOtherAndSwitchThe0101Title()
        Dim F = Open0101()
        Try
            Dim Sh = F.sprForm.Sheets(0)
            Dim Box = Function(Index As String)
                          Dim R, C As Integer
                          Assert.True(mod제증명.FormAttrSeek("0101", mod제증명.CertAttrRecord.Version, "coilbanadd", "", R, C, "", True, Index))
                          Return Sh.Cells(R, C)
                      End Function
            Dim Click = Sub(Index As String) Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, Box(Index).Row.Index, Box(Index).Column.Index, 0, 0, MouseButtons.Left, False, False))
            Click("000")
            Assert.Equal("추   가   진   단   서", Sh.Cells(1, 1).Value & "")
            Click("001")
            Assert.True(CBool(Box("001").Value))
            Assert.False(CBool(Box("000").Value))
            Assert.Equal("진   단   서", Sh.Cells(1, 1).Value & "")
            Click("001")
            Assert.False(CBool(Box("001").Value))
        Finally
            F.Close()
        End Try
    End Sub

    ' 0105: the 사망 box switches the title between 사망진단서 and 사망진단서(시체검안서).
    <Fact>
    Public Sub DeathBoxSwitchesThe0105Title()
        Dim F = FormVersionBirthTests.OpenForm("0105")
        Try
            F.chkSamangTitle.Checked = True
            Assert.Equal("사망진단서", F.sprForm.Sheets(0).Cells(1, 1).Value & "")
            F.chkSamangTitle.Checked = False
            Assert.Equal("사망진단서(시체검안서)", F.sprForm.Sheets(0).Cells(1, 1).Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' Several picked periods are listed one a line, an admission without discharge by its date alone; the last
    ' period's days count both ends, across a month end.
    <Fact>
    Public Sub PeriodsAreListedWithInclusiveDayCounts()
        Dim F = Open0101()
        Try
            LoadPatient(F, "00001235", "05", "최동현")
            Fire(F, "IbTeDaysAdd", New Object() {New String() {"0000123505" & "20261128", "0000123505" & "2026113020261201"}})
            Assert.Equal("2026년11월28일" & vbCrLf & "2026년11월30일 부터 2026년12월01일 까지 총 2 일간", InputHelperTests.Cell(F, "ta치료소견").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' The age follows the issue date: a day before the birthday it is one less.
    <Fact>
    Public Sub AgeCountsTheBirthdayOfTheIssueYear()
        Dim F = Open0101()
        Try
            LoadPatient(F, "00001234", "01", "정하늘")
            F.dtpBalhang.Value = New Date(2027, 3, 11)
            Assert.Equal("41", InputHelperTests.Cell(F, "tx나이").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' 0401: the father's age (tx부나이) from his birth date is one less before his birthday in the year than after it.
    <Fact>
    Public Sub FathersAgeCountsHisBirthday()
        Dim F = FormVersionBirthTests.OpenForm("0401")
        Try
            Dim Birth = InputHelperTests.Cell(F, "dt부생년월일")
            F.sprForm.Sheets(0).SetActiveCell(Birth.Row.Index, Birth.Column.Index)
            Dim Age = Function(Born As Date)
                          Birth.Value = Born
                          Fire(F, "sprForm_Change", F.sprForm, New ChangeEventArgs(Nothing, Birth.Row.Index, Birth.Column.Index))
                          Return InputHelperTests.Cell(F, "tx부나이").Value & ""
                      End Function
            Assert.Equal("40|41", Age(Date.Today.AddDays(5).AddYears(-41)) & "|" & Age(Date.Today.AddDays(-5).AddYears(-41)))
        Finally
            F.Close()
        End Try
    End Sub

    ' 0103: the treatment period from the diagnosis date counts both ends on the dates, also from the 진단일 the form
    ' starts with (now, with its time of day).
    <Fact>
    Public Sub TreatmentPeriodCountsDaysFromTheDefaultDiagnosisDate()
        Dim F = FormVersionBirthTests.OpenForm("0103")
        Try
            Dim R, C As Integer
            Assert.True(mod제증명.FormAttrSeek("0103", mod제증명.CertAttrRecord.Version, "co치료기간", "", R, C, "", True, "001"))
            F.sprForm.Sheets(0).Cells(R, C).Value = True   ' 진단일부터
            Dim EndDate = InputHelperTests.Cell(F, "dt치료기간")
            EndDate.Value = Date.Today.AddDays(4)
            F.sprForm.Sheets(0).SetActiveCell(EndDate.Row.Index, EndDate.Column.Index)
            Fire(F, "sprForm_Change", F.sprForm, New ChangeEventArgs(Nothing, EndDate.Row.Index, EndDate.Column.Index))
            Assert.Equal("5", InputHelperTests.Cell(F, "tx치료기간").Value & "")
        Finally
            F.Close()
        End Try
    End Sub

    ' Codes get a dot after the third character and upper case; short codes only upper case.
    <Fact>
    Public Sub CodesAreFormattedWithADotAfterTheThirdCharacter()
        Dim Formatter As New SkCodeFormatter
        Assert.Equal("A01.0", Formatter.FormatSkCode("a010"))
        Assert.Equal("I10", FrmSkcode.MakeSkCode("i10"))
    End Sub

    ' F9: only the word before the caret is replaced, the text after it is kept; an unknown code or one whose name is
    ' already there leaves the text as typed.
    <Fact>
    Public Sub F9ReplacesOnlyAKnownNewCodeBeforeTheCaret()
        Dim F = Open0101()
        Try
            Dim C = InputHelperTests.Cell(F, "ta상병코드")
            Fire(F, "sprForm_CellClick", F.sprForm, New CellClickEventArgs(Nothing, C.Row.Index, C.Column.Index, 0, 0, MouseButtons.Left, False, False))
            Dim F9 = Sub(Text As String, Caret As Integer)
                         F.TxtTextArea.Text = Text
                         F.TxtTextArea.SelectionStart = Caret
                         Fire(F, "TxtTextArea_KeyDown", F.TxtTextArea, New KeyEventArgs(Keys.F9))
                     End Sub
            F9("I10" & vbCrLf & "j20.9 X", 10)
            Assert.Equal("I10" & vbCrLf & "J20.9" & vbCrLf & " X", F.TxtTextArea.Text)
            Assert.Equal("상세불명의 급성 기관지염", InputHelperTests.Cell(F, "ta상병명칭").Value & "")
            F9("zz99", 4)
            Assert.Equal("zz99", F.TxtTextArea.Text)
            F9("j209", 4)
            Assert.Equal("j209", F.TxtTextArea.Text)
        Finally
            F.Close()
        End Try
    End Sub
End Class
