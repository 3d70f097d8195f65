' Fills and adjusts cells on sheet 0 of sprForm by attribute code, and builds the pop-up menus and
' combo lists those cells use from the certificateattrsitem table. It also evaluates stored
' formulas from certificateformattr, fills the form-type and doctor combos, and loads a saved
' certificate onto the sheet. The per-cell helpers take an attribute type, code, index and cell
' position, and act only when Formji is False. DataSet runs its steps in order: the controller
' fills the sheet, then the issue date, the use combo, the dtype menu and the title are set from
' the returned record.
Imports pelnodexModCommon

Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Writes default values into a new form. Both place codes get the place text only at index 0.
    ''' For co사망장소 only the item at index 1 is ticked, and co사망종류 ticks index 0. The check cell
    ''' ck_5_b_2_chk2 at index 0 is set to an empty string instead of True. When Formji is True
    ''' nothing changes.
    ''' </summary>
    Private Sub SamangJindanBase(ByVal AttrType As String, ByVal AttrCode As String, ByVal AttrIndex As Integer, ByVal Rrow As Integer, ByVal Ccol As Integer, ByVal Formji As Boolean)
        With sprForm.Sheets(0)
            If Formji Then
            Else
                Select Case UCase(AttrType)
                    Case "TEXT", "TEXTAREA"
                        If AttrIndex = 0 And (AttrCode = "tx사망장소" Or AttrCode = "ta사망장소") Then
                            SetCell_SamangPlace(.Cells(Rrow, Ccol))
                        End If
                    Case "CHECK", "CHECKONLY"
                        If (AttrIndex = 1 And AttrCode = "co사망장소") Or (AttrIndex = 0 And AttrCode = "co사망종류") Then
                            .Cells(Rrow, Ccol).Value = True
                        End If
                        '2023년 사망진단서 확인시 중간사인 조치 (추가:2023.02.17)
                        If AttrIndex = 0 And AttrCode = "ck_5_b_2_chk2" Then
                            .Cells(Rrow, Ccol).Value = ""
                        End If
                End Select
            End If
        End With
    End Sub


    ''' <summary>
    ''' Acts only on DATE/TIME cells whose code is one of the listed English-date codes and whose
    ''' cell already has a date-time cell type. It gives that cell a new cell type with a US-English
    ''' Gregorian calendar and the format "MMM d, yyyy", so the month shows as a short name, the day
    ''' has no leading zero and the year has four digits. Cells with any other cell type keep it.
    ''' </summary>
    Private Sub DateAttrinEnglish(ByVal AttrType As String, ByVal AttrCode As String, ByVal Rrow As Integer, ByVal Ccol As Integer)

        If AttrType = "DATE/TIME" Then
            With sprForm.Sheets(0)
                Select Case AttrCode
                    Case "dt영문발병일", "dt영문진단일", "dt영문발행일", "dt영문생년월일", "dt영문출생일", "dt영문생년월일1", "dt영문부생년월일", "dt영문발행일1", "dt영문발행일2"
                        If InStr(AttrCode, "dt", CompareMethod.Text) > 0 Then
                            If TypeOf .Cells(Rrow, Ccol).CellType Is FarPoint.Win.Spread.CellType.DateTimeCellType Then
                                Dim celltypedate5 As New FarPoint.Win.Spread.CellType.DateTimeCellType
                                celltypedate5.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.USEnglish)
                                celltypedate5.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
                                celltypedate5.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
                                celltypedate5.UserDefinedFormat = "MMM d, yyyy"
                                .Cells(Rrow, Ccol).CellType = celltypedate5
                            End If
                        End If
                End Select
            End With
        End If

    End Sub
    ''' <summary>
    ''' Prefills the COVID test certificates when Formji is False. First, any code starting with
    ''' "cb" that sits on a combo cell is made editable, so users can type values that are not in
    ''' the list. The Select then writes fixed default texts per code. Codes it does not list are
    ''' left unchanged.
    ''' </summary>
    Private Sub CoronaAntigenTestBase(ByVal AttrType As String, ByVal AttrCode As String, ByVal AttrIndex As Integer, ByVal Rrow As Integer, ByVal Ccol As Integer, ByVal Formji As Boolean, ByVal Form As String)
        With sprForm.Sheets(0)
            If Formji Then
            Else
                '전문가용
                If Microsoft.VisualBasic.Left(AttrCode, 2) = "cb" Then
                    If TypeOf .Cells(Rrow, Ccol).CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                        Dim celltypecombo As FarPoint.Win.Spread.CellType.ComboBoxCellType
                        celltypecombo = .Cells(Rrow, Ccol).CellType
                        celltypecombo.Editable = True
                    End If
                End If
                Select Case AttrCode
                    Case "cb신속항원검사제목"
                        .Cells(Rrow, Ccol).Value = "코로나19 신속항원검사 확인서"
                    ' The specimen default depends on the form number: only forms "0928" and
                    ' "0932" get a value, and any other form leaves the cell unchanged.
                    Case "cb검체종류"
                        If Form = "0928" Then
                            .Cells(Rrow, Ccol).Value = "비강도말"
                        ElseIf Form = "0932" Then
                            .Cells(Rrow, Ccol).Value = "비인두도말"
                        End If
                    Case "cb검사방법"
                        .Cells(Rrow, Ccol).Value = "신속항원검사(전문가용)"
                    Case "cb검사방법3"
                        .Cells(Rrow, Ccol).Value = "간이검사키트"
                    Case "cbpcr검사방법"
                        .Cells(Rrow, Ccol).Value = "RT-PCR"
                    Case "cb검사결과"
                        .Cells(Rrow, Ccol).Value = "음성"
                    Case "dt등록일시", "dt등록일시2"
                        '불변실제등록일시
                        .Cells(Rrow, Ccol).Value = Now
                    Case "tx신속항원검사문구"
                        .Cells(Rrow, Ccol).Value = "  ※ 유 효 기 간 : 검사 결과 음성 확인부터 24시간이 경과한 날의 자정까지"
                        .Cells(Rrow, Ccol).ForeColor = Color.Black
                    Case "txpcr검사확인서문구"
                        .Cells(Rrow, Ccol).Value = "  ※ 유 효 기 간 : 검사 결과 등록일시로부터 48시간이 경과한 날의 자정까지"
                        .Cells(Rrow, Ccol).ForeColor = Color.Black
                    Case "txpcr검사확인서문구1"
                        .Cells(Rrow, Ccol).Value = "  ※ 유 효 기 간 : 검사 결과 등록일시로부터"
                        .Cells(Rrow, Ccol).ForeColor = Color.Black
                    Case "txpcr검사확인서문구2"
                        .Cells(Rrow, Ccol).Value = "시간이 경과한 날의 자정까지"
                        .Cells(Rrow, Ccol).ForeColor = Color.Black

                    ' "48" goes into an editable combo cell, so the hours figure can be changed,
                    ' while the single-cell notice above fixes the text.
                    Case "cbpcr검사확인서문구"
                        .Cells(Rrow, Ccol).Value = "48"
                        .Cells(Rrow, Ccol).ForeColor = Color.Black
                End Select
            End If
        End With
    End Sub
    ''' <summary>
    ''' For a Korean form the place comes from the Address of the WKSREC entry that DoctorSaupSeek3
    ''' picks from the department and the issue date formatted as eight digits. English forms use
    ''' CertAttrRecord.Saup instead, defaulting to "01", which Val turns into 1, and read kSetup17.
    ''' Any exception from the lookup or the index leaves the cell empty.
    ''' </summary>
    Private Sub SetCell_SamangPlace(ByVal Cell As FarPoint.Win.Spread.Cell)
        Try
            If IsEngForm = False Then
                Cell.Value = WKSREC(CInt(DoctorSaupSeek3(CertAttrRecord.Jinchal, Format(dtpBalhang.Value, "yyyyMMdd")))).Address
            Else
                Dim d As String = CertAttrRecord.Saup '발행사업장
                d = If(d = "", "01", d)
                Cell.Value = WKSREC(CInt(Val(d))).kSetup17
            End If
        Catch
            Cell.Value = ""
        End Try
    End Sub
    ''' <summary>
    ''' Fallback menu with four fixed entries, shown at the mouse only for codes starting with "ta".
    ''' AttrsItemSeek calls it when the attribute has no stored items.
    ''' </summary>
    Private Sub TextAreaYaksokAdd(ByVal Attrcode As String)
        If Microsoft.VisualBasic.Left(Attrcode, 2) = "ta" Then
            With MnuSub
                .Items.Clear()
                .Items.Add("약속코드조회")
                .Items.Add("약속코드등록")
                .Items.Add("복사")
                .Items.Add("붙여넣기")
                .Show(Control.MousePosition, ToolStripDropDownDirection.BelowRight)
            End With
        End If
    End Sub
    ''' <summary>
    ''' Signature codes get a fixed three-entry menu and return before any query. Other codes load
    ''' their items ordered by cai_seq. In COMBO mode the items become the drop-down list of the
    ''' given cell. Otherwise they become menu entries shown at the mouse.
    ''' </summary>
    Private Sub AttrsItemSeek(ByVal Attrcode As String, Optional ByVal dtype As String = "", Optional ByVal Row As Integer = 0, Optional ByVal Col As Integer = 0)
        If Attrcode = "txDocSign" Or Attrcode = "txDocSignEng" Then
            With MnuSub
                .Items.Clear()
                .Items.Add("의사 사인 가져오기") '사인특정꺼
                .Items.Add("의사 직인 가져오기")
                .Items.Add("지우기") '사인특정꺼
                .Show(Control.MousePosition)
            End With
            Exit Sub
        End If

        Dim dRecord As DataTable = Nothing
        Dim SQL As String = ""
        Dim ctCombo As New FarPoint.Win.Spread.CellType.ComboBoxCellType
        Dim cbtext() As String '(콤보박스에 들어갈 내용)
        Dim ccnt As Integer = 0

        SQL = " SELECT * FROM certificateattrsitem "
        SQL = SQL & " WHERE cai_attrcode = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Attrcode & "") & "' "
        SQL = SQL & " ORDER BY cai_seq "
        dRecord = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        ' Gives the array one slot up front, so it is never Nothing. In COMBO mode the loop
        ' overwrites slot 0 with the first row.
        ReDim Preserve cbtext(0)

        If dRecord.Rows.Count = 0 Then
            Call TextAreaYaksokAdd(Attrcode)
            dRecord = Nothing
            Exit Sub
        End If

        With MnuSub
            .Items.Clear()

            For Each r As DataRow In dRecord.Rows
                Select Case UCase(dtype)
                    Case "COMBO" '콤보박스이면
                        ' Grows the array by one slot per row, so three rows fill indices 0 to 2.
                        ReDim Preserve cbtext(ccnt)
                        cbtext(ccnt) = Trim(r("cai_item") & "")
                        ccnt = ccnt + 1
                    Case Else
                        .Items.Add(Trim(r("cai_item") & ""))
                End Select
            Next

            ' In COMBO mode no menu items are added, so the menu stays hidden. When the first
            ' stored item reads "약속코드조회", copy and paste entries are added, which matches the
            ' fallback menu.
            If .Items.Count > 0 Then
                If .Items(0).Text = "약속코드조회" Then
                    .Items.Add("복사")
                    .Items.Add("붙여넣기")
                End If
                .Show(Control.MousePosition, ToolStripDropDownDirection.BelowRight)
            End If
        End With

        Select Case UCase(dtype)
            Case "COMBO"
                With sprForm.Sheets(0)
                    ctCombo.Editable = True
                    ctCombo.Items = cbtext
                    ' Row and Col default to 0, so a COMBO call without a position changes cell
                    ' (0,0).
                    .Cells(Row, Col).CellType = ctCombo
                End With
        End Select
        dRecord = Nothing
    End Sub

    '2. 서식별, 항목 계산식에 의해 결과값 산출
    Public Sub Calculation(ByVal Form As String, ByVal Version As String, ByVal Attrcode As String, ByRef Calv As String)
        'Calc - 계산식에 사용할 항목을 결과값에 대입해서  Calc1 - 계산값 산출
        Dim c1arr() As String
        Dim c1 As String, c2 As String
        Dim SQL As String = "", rR As DataRow, dRecord As DataTable = Nothing
        Dim acRow As Integer, acCol As Integer
        Dim u As Integer, v As String

        ' Takes the formula row for this form, version and attribute, skipping rows whose
        ' cfa_caltype is empty. If there is no row, the method returns and Calv keeps whatever the
        ' caller passed in.
        SQL = " SELECT * FROM certificateformattr "
        SQL = SQL & " WHERE cfa_form = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Form & "") & "' "
        SQL = SQL & " AND cfa_version = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Version & "") & "' "
        SQL = SQL & " AND cfa_attrcode = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Attrcode & "") & "' "
        SQL = SQL & " AND cfa_caltype <> '' "
        dRecord = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        If dRecord.Rows.Count = 0 Then
            dRecord = Nothing
            Exit Sub
        End If

        With sprForm.Sheets(0)
            rR = dRecord.Rows(0)
            ' The formula is a "|"-separated list. Each token that is not an operator is an
            ' attribute code, which FormAttrSeek resolves to a cell; the token is then replaced by
            ' that cell's value. Blank tokens stay blank, and operators stay in place.
            c1arr = Split(Trim(rR("cfa_calculation") & ""), "|")
            c2 = Trim(rR("cfa_caltype") & "")

            For u = 0 To c1arr.Length - 1
                c1 = Trim(c1arr(u))
                If Trim(c1) <> "" Then
                    Select Case Trim(c1)
                        Case "+", "-", "*", "/"
                        Case Else
                            ' The trimmed text is used only to test for operators. The lookup is
                            ' passed the token with its original spacing.
                            c1 = c1arr(u)
                            Call FormAttrSeek(Form, Version, c1, "", acRow, acCol, "", False, "")
                            v = .Cells(acRow, acCol).Value
                            c1arr(u) = v
                    End Select
                End If
            Next

            Select Case Trim(c2)
                Case "1" '날짜-날짜, 월단위 표시,  계산값을 일로 환산
                    ' Type "1" counts days from token 2 to token 0 inclusive. For example, if
                    ' token 2 holds the 1st of a month and token 0 holds the 10th, the result is 9
                    ' + 1 = 10. If either token is not a date, Calv is not changed. Type "2" has
                    ' no action here.
                    If IsDate(c1arr(0)) And IsDate(c1arr(2)) Then
                        Calv = DateDiff("d", CDate(c1arr(2)), CDate(c1arr(0))) + 1
                    End If
                Case "2" '1000 단위 자동삽입 - 천단위 구분은 실시간 처리 가능
            End Select
        End With
        dRecord = Nothing
    End Sub
    Private Sub Comboset()
        Dim dRecord As DataTable = Nothing
        Dim SQL As String = ""

        SQL = " SELECT cf_form, cf_formname FROM certificateform"
        ' Grouping on cf_form puts each form code in the list once.
        SQL = SQL & " GROUP BY cf_form " '중복금지
        SQL = SQL & " ORDER BY cf_form ASC"
        dRecord = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        If dRecord.Rows.Count = 0 Then
            dRecord = Nothing
            Exit Sub
        End If

        With Me.cmbGubun
            .Items.Clear()
            ' The "0000" entry is always first and is selected at the end. If the query returns
            ' nothing, the combo keeps its old items and selection.
            .Items.Add("0000 전        체")
            With .Items
                For Each r As DataRow In dRecord.Rows
                    .Add(Trim(r("cf_form") & "") & " " & Trim(r("cf_formname") & ""))
                Next
            End With
        End With
        dRecord = Nothing
        cmbGubun.SelectedIndex = 0
    End Sub

    Public Sub jinchalComboSet()
        Dim dRecord As DataTable = Nothing
        Dim SQL As String = ""
        Dim v As String
        Dim LastCode As String = "", doctorCode As String, doctorMyung As String
        Dim SeekYmd As String = Format(dtpBalhang.Value, "yyyyMMdd")
        Dim clR As DevComponents.DotNetBar.Controls.ComboBoxEx


        clR = cmbJinchal

        ' Keeps the two-character department code of the current text, so it can be selected again
        ' after the list is rebuilt.
        v = Microsoft.VisualBasic.Left(clR.Text, 2)
        clR.Items.Clear()

        SQL = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
        ' A doctor is listed when their start date is on or before the issue date and they have
        ' either no stop date or a stop date on or after it. The eight-digit yyyyMMdd strings
        ' compare in date order.
        SQL = SQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & SeekYmd & "' ) "
        SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & SeekYmd & "' AND doctor_jungji >= '" & SeekYmd & "' )) "
        SQL = SQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
        dRecord = My_SELECT(DbConnection, SQL, WSREC.DBDir)

        If dRecord.Rows.Count > 0 Then
            For Each r As DataRow In dRecord.Rows
                doctorCode = Trim(r("doctor_code") & "")
                ' Rows come sorted by code and then newest start date, so only the first row for
                ' each code is added, and that code shows the name from its latest record.
                If Trim(LastCode) <> Trim(doctorCode) Then
                    doctorMyung = Trim(r("doctor_myung") & "")
                    cmbJinchal.Items.Add(doctorCode & " " & doctorMyung)
                    LastCode = Trim(doctorCode)
                End If
            Next
        End If
        dRecord = Nothing
        '진료과
        If Trim(v) <> "" Then '조회된 상태에서 콤보 사전지정
            ' This loop does not exit on a match, so if two entries match, the last one stays
            ' selected.
            For i As Integer = 0 To cmbJinchal.Items.Count - 1
                doctorCode = Microsoft.VisualBasic.Left(cmbJinchal.Items(i).ToString, 2)
                If doctorCode = v Then
                    cmbJinchal.SelectedIndex = i
                End If
            Next
        End If
        clR = Nothing
        ' For users in department "06", the user's own department is selected, and the method
        ' returns before the LoadJinchal or first-entry defaults are applied.
        If CerUserRecord.Bu = "06" Then '사용자 부서가 진단검사이면 진료과 임의지정 못함(임의)
            For i As Integer = 0 To cmbJinchal.Items.Count - 1
                If CerUserRecord.Jinchal = Microsoft.VisualBasic.Left(Trim(CStr(cmbJinchal.Items(i))), 2) Then
                    cmbJinchal.SelectedIndex = i
                    Exit For
                End If
            Next
            Exit Sub
        End If
        ' A numeric LoadJinchal above zero sets the text directly. Otherwise the first entry is
        ' chosen, but only when nothing is selected yet.
        If Val(LoadJinchal) > 0 Then
            cmbJinchal.Text = LoadJinchal & " " & JinchalMyungSeek(LoadJinchal, SeekYmd)
        Else
            If cmbJinchal.Items.Count > 0 Then
                If cmbJinchal.SelectedIndex < 0 Then
                    Me.cmbJinchal.SelectedIndex = 0
                End If
            End If
        End If

    End Sub
    Private Sub DataSet(ByVal clAuto As Long)
        '선택된 리스트의 data세팅 및 화면 재구성
        Dim eR As CertficateListAttrRecord = Nothing

        CertAttrRecord.Auto = clAuto
        With New CertificateController
            ' If the controller cannot fill the sheet, Auto is reset to 0 and nothing else on the
            ' screen is touched.
            If .CertificateListSet(sprForm, CertAttrRecord, eR, chkWonbon.Checked) = False Then
                CertAttrRecord.Auto = 0
                Exit Sub
            End If
        End With

        ' The picker is set only when the saved record has an issue date, and FormLoad is False
        ' while it is being written.
        If eR.BalhangYmd <> "" Then
            FormLoad = False
            dtpBalhang.Value = CDate(eR.BalhangYmd)
            FormLoad = True
        End If

        '------------------------------------------------------------------------------------------------------
        '용도 콤보설정
        If eR.AttrCombo = "cb용도" Then
            Call AttrComSet(eR.AttrCombo, eR.AttrComboRow, eR.AttrComboCol)
        End If

        If eR.dTypeMenu <> "" Then
            Call DtypeSeek(CertAttrRecord.Form, CertAttrRecord.Version, eR.dTypeMenu, "")
        End If
        Call TitleSet(CertAttrRecord.Form, CertAttrRecord.FormName) 'Form.., "제증명서" 세팅
        ' Saving as a new certificate becomes possible only after a load succeeds.
        bBtn새로저장.Enabled = True
    End Sub
End Class
