' Handles keyboard and double-click events on the certificate form's spreadsheets: date and
' treatment-period arithmetic, moving focus between attribute cells, and inserting disease codes
' typed into the text area. Each spreadsheet cell carries an attribute tag (an optional
' three-digit index plus a two-letter kind such as "tx", "co", "dt" or "ta"), and the navigation
' routines read these tags to decide where focus may go. Double-clicking a history row copies its
' record into the shared CertAttrRecord, and later handlers branch on CertAttrRecord.Form. Form
' "0902"/"0903" move in database sequence order through NextAttrMove and NextAttrSeek; other forms
' scan the sheet grid in GetNextAttrFocus.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Linq
Imports Cnt = pelnodexModCommon.modCommon
Imports System.Data
Imports pelnodexCalculate
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports pelnodexControls
Imports System.Drawing.Printing
Imports GrapeCity.Win.PluginInputMan


Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "치료기간 날짜계산로직"

    '  DatvalueA : 시작일자 -----지정된일자
    '  DateValueB : 결과값을 입력 ----- 계산된일자
    ' Calv : 더할 수
    Private Sub DateCalculation2(ByVal DateValue1 As Cell, ByRef DateValue2 As Cell, ByVal Calv As Integer)
        ' Writes the start date plus Calv days into the target cell, but only when the start value
        ' is non-blank and both cells report the DateTimeCellType type name; otherwise the target
        ' is left untouched.
        If Trim((DateValue1.Value & "")) = "" Then Exit Sub
        If DateValue1.CellType.ToString <> "DateTimeCellType" Or _
            DateValue2.CellType.ToString <> "DateTimeCellType" Then Exit Sub

        DateValue2.Value = CDate(DateValue1.Value).AddDays(Calv)
    End Sub
    ''' <summary>
    ''' Keeps the treatment-period text, its base date and its end date in step, only for form
    ''' "0103". Two checkbox cells decide the base date: index "000" picks the onset date (dt발병일)
    ''' and "001" picks the diagnosis date (dt진단일). If both are checked, the first wins. If neither
    ''' is checked, nothing changes.
    ''' </summary>
    Private Sub SangHaeJindanCalculation(ByVal Form As String, ByVal Version As String, Optional ByVal GiganBool As Boolean = False)


        If Form = "0103" Then
            Dim Row As Integer = 0
            Dim Col As Integer = 0
            Dim GiganVal As String = ""
            Dim CheckboxRow1 As Integer = 0
            Dim CheckboxCol1 As Integer = 0
            Dim CheckboxRow2 As Integer = 0
            Dim CheckboxCol2 As Integer = 0
            Dim DateRow1 As Integer = 0
            Dim DateCol1 As Integer = 0
            Dim DateRow2 As Integer = 0
            Dim DateCol2 As Integer = 0

            With sprForm.Sheets(0)
                ' The two checkbox cells share the attribute code and are told apart only by their
                ' index argument.
                FormAttrSeek(Form, Version, "co치료기간", "", CheckboxRow1, CheckboxCol1, "", False, "000")
                FormAttrSeek(Form, Version, "co치료기간", "", CheckboxRow2, CheckboxCol2, "", False, "001")
                FormAttrSeek(Form, Version, "tx치료기간", "", Row, Col, "", False, "")
                FormAttrSeek(Form, Version, "dt치료기간", "", DateRow2, DateCol2, "", False, "")

                ' GiganBool True means the period was edited, so the end date is recomputed from
                ' the base date; False means a date changed, so the period is recomputed from the
                ' two dates.
                If GiganBool = True Then
                    ' Val turns non-numeric text into 0, so a blank period sets the end date equal
                    ' to the base date. For example, "14" gives the base day plus 14 days.
                    GiganVal = Val(.Cells(Row, Col).Value)
                    ' The TypeOf test keeps an unset (non-Boolean) checkbox value from being
                    ' compared with True.
                    If TypeOf .Cells(CheckboxRow1, CheckboxCol1).Value Is Boolean AndAlso .Cells(CheckboxRow1, CheckboxCol1).Value = True Then
                        FormAttrSeek(Form, Version, "dt발병일", "", DateRow1, DateCol1, "", False, "")
                        DateCalculation2(.Cells(DateRow1, DateCol1), .Cells(DateRow2, DateCol2), GiganVal)
                    ElseIf TypeOf .Cells(CheckboxRow2, CheckboxCol2).Value Is Boolean AndAlso .Cells(CheckboxRow2, CheckboxCol2).Value = True Then
                        FormAttrSeek(Form, Version, "dt진단일", "", DateRow1, DateCol1, "", False, "")
                        DateCalculation2(.Cells(DateRow1, DateCol1), .Cells(DateRow2, DateCol2), GiganVal)
                    End If
                Else
                    If TypeOf .Cells(CheckboxRow1, CheckboxCol1).Value Is Boolean AndAlso .Cells(CheckboxRow1, CheckboxCol1).Value = True Then
                        FormAttrSeek(Form, Version, "dt발병일", "", DateRow1, DateCol1, "", False, "")
                        ' Both date cells must hold a value before the period is recalculated. The
                        ' non-short-circuit And evaluates both sides, which is harmless here.
                        If Not .Cells(DateRow1, DateCol1).Value Is Nothing And Not .Cells(DateRow2, DateCol2).Value Is Nothing Then
                            DateCalculation(.Cells(DateRow1, DateCol1), .Cells(DateRow2, DateCol2), GiganVal)
                            ' Whatever DateCalculation leaves in GiganVal is written back to the
                            ' period cell.
                            .Cells(Row, Col).Value = GiganVal
                        End If
                    ElseIf TypeOf .Cells(CheckboxRow2, CheckboxCol2).Value Is Boolean AndAlso .Cells(CheckboxRow2, CheckboxCol2).Value = True Then
                        FormAttrSeek(Form, Version, "dt진단일", "", DateRow1, DateCol1, "", False, "")
                        If Not .Cells(DateRow1, DateCol1).Value Is Nothing And Not .Cells(DateRow2, DateCol2).Value Is Nothing Then
                            DateCalculation(.Cells(DateRow1, DateCol1), .Cells(DateRow2, DateCol2), GiganVal)
                            .Cells(Row, Col).Value = GiganVal
                        End If
                    End If
                End If
            End With
        End If

    End Sub
#End Region

#Region "증명서 컨트롤 변경시 이벤트 관련 루틴"
    ''' <summary>
    ''' Shared by the list and all-history spreadsheets. Each row's column-0 tag holds a
    ''' CAttrRecord, and double-clicking a row loads that certificate into the editor.
    ''' </summary>
    Private Sub spr_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick, sprAllHistory.CellDoubleClick

        Dim Spr As FpSpread = DirectCast(sender, FpSpread)               ' spr_CellClick 서브를 추가 했을 때 만들어지는 sender
        Dim lsCAttrRecord As CAttrRecord = New CAttrRecord
        Dim injukymd As String
        Dim strTemp As String

        With Spr.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            ' Rows without a CAttrRecord tag are ignored, so header or filler rows do nothing.
            If Not TypeOf .Cells(e.Row, 0).Tag Is CAttrRecord Then Exit Sub

            lsCAttrRecord = DirectCast(.Cells(e.Row, 0).Tag, CAttrRecord)
        End With

        ' Only these four fields are copied into the shared record. The rest of CertAttrRecord,
        ' such as Ymd, Balhang and Jinchal read below, is expected to be filled by
        ' InjukSeek/DataSet.
        With CertAttrRecord
            .FormName = lsCAttrRecord.FormName
            .Chart = lsCAttrRecord.Chart
            .Num = lsCAttrRecord.Num
            .Form = lsCAttrRecord.Form
        End With

        sBtnInjukSeek.Enabled = False
        grpInjuk.Enabled = True
        If CertAttrRecord.Form = "0401" Then
            If BaseListData.연동관련.출생통보연동 = True Then
                sBtnBirth.Visible = True
            End If
        End If

        TongSeekBtnEnabled()    '통합조회 버튼 활성화 및 비활성화
        JindanBtnEnabled()      '상해/후유장애진단서 제외 서식은 상해진단코드 보험금청구에서 사용하지 않으므로 관련 버튼 비활성화 

        ' The permission check comes after the button states are set, so a denied user still sees
        ' the new form's buttons but no data is loaded.
        If FormAuthCheck(CertAttrRecord.Form, "조회") = False Then
            Msg(CerUserRecord.Name & "님은 " & CertAttrRecord.FormName & " 서식의 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        InjukSeek(CertAttrRecord.Chart, "", LoadJinchal, bChk전화번호에휴대전화번호불러오기.Checked, JinryoYmd)
        DataSet(lsCAttrRecord.Auto)

        ' A blank or all-zero Ymd falls back to the Balhang date when looking up the doctor's name
        ' for that day.
        If CertAttrRecord.Ymd = "" Or CertAttrRecord.Ymd = "00000000" Then
            injukymd = CertAttrRecord.Balhang
        Else
            injukymd = CertAttrRecord.Ymd
        End If
        strTemp = JinchalMyungSeek(CertAttrRecord.Jinchal, injukymd)

        ' The combo text is set only when the combo has items, the user's Bu is not "06", and a
        ' name was found. FormLoad is held False only while the text is assigned.
        If cmbJinchal.Items.Count > 0 And CerUserRecord.Bu <> "06" And strTemp <> "" Then
            FormLoad = False
            cmbJinchal.Text = CertAttrRecord.Jinchal & " " & strTemp
            FormLoad = True
        End If

        ' The all-history list is refreshed only when the double-click came from sprList, not when
        ' it came from sprAllHistory itself.
        If Spr.Name = sprList.Name Then 'ALL History
            Patient_ALLHistory(CertAttrRecord.Chart)
        End If

        ' 주민번호 프린트 관련
        JuminPrintCheckBoxChk()
        ' 원본출력 출력 관련
        WonBonPrintCheckBoxChk()
        ' 신청인 정보 불러오기
        SinchungUserRead()
        HideSkAttrInIbwonForm()

        JangkiBalYmdToText()    '제증명에 장기요양인정번호,장기요양급여금액,본인부담금액 수기로 가능하게
        JindanKibonSetting()    '제증명이 바뀔때 JindanCode 스프레드에서 활성화 되어있는 행을 계속 활성화 시켜줌
        HospitalJikIn(sprForm, False)      '서식변경시 경과기술지 스프레드에 의사부분 활성화 작업- 기출증명
        TxtCellRecord.NewTop = 0 ' 서식변경시 txtTextarea 초기화 작업

    End Sub

    ''' <summary>
    ''' Selects the whole chart number on focus or mouse-down, so typing replaces it.
    ''' </summary>
    Private Sub txtChart_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChart.GotFocus, txtChart.MouseDown
        Me.txtChart.Select(0, Me.txtChart.TextLength)
    End Sub

    Private Sub txtChart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChart.KeyDown       '엔터키로 조회

        Dim ChartNo As String


        If e.KeyCode = Keys.Enter Then
            If Trim(Me.txtChart.Text) <> "" Then
                If IsNumeric(Me.txtChart.Text) = True Then
                    ' Numeric input is zero-padded to eight digits before lookup, e.g. "123"
                    ' becomes "00000123". Decimals are lost because Val is formatted with an
                    ' integer pattern.
                    Me.txtChart.Text = Format(Val(Me.txtChart.Text), "00000000")
                    ChartNo = Me.txtChart.Text
                    txtChartSet(False, ChartNo, "", "")
                    Me.sBtnSeek.Focus()
                Else
                    ' Non-numeric text and blank text both go through txtChartSet(True, ...). Only
                    ' the blank case returns focus to txtChart.
                    txtChartSet(True, "", "", "")
                    Exit Sub
                End If
            Else
                txtChartSet(True, "", "", "")
                Me.txtChart.Focus()
            End If
        End If

    End Sub

    Public Sub CallFormUnload()

        ' Sends message &H10 to the loading window only when its handle has been recorded
        ' (non-zero).
        If LoadingHwnd <> 0 Then
            SendMessage(LoadingHwnd, &H10, 0, 0)
        End If

    End Sub

#End Region
    Private Sub sprForm_KeyDown(sender As Object, e As KeyEventArgs) Handles sprForm.KeyDown
        If e.Control = True AndAlso e.KeyCode = Keys.V Then
            ' Rewriting the clipboard with its own text leaves only a plain-text format for the
            ' spreadsheet's paste. The early exit keeps Ctrl+V away from the Enter handling below.
            If My.Computer.Clipboard.ContainsText Then My.Computer.Clipboard.SetText(My.Computer.Clipboard.GetText)
            Exit Sub
        End If

        ' KeyUp also calls NextAttrMove for these two forms on Enter.
        If (CertAttrRecord.Form = "0902" Or CertAttrRecord.Form = "0903") And e.KeyCode = Keys.Enter Then
            NextAttrMove()
        End If

    End Sub

    ''' <summary>
    ''' Turns the word just before the caret in TxtTextArea into a formatted disease code and adds
    ''' its name to the matching name cell. It acts only when the cell's tag starts with "ta상병코드".
    ''' </summary>
    Private Sub SkCodeHotKeyInput(ByVal Spr As FpSpread, ByVal Row As Integer, ByVal Col As Integer)
        Dim CursorPos As Integer
        Dim BackText As String
        Dim FrontText As String
        Dim Words() As String
        Dim LastIndex As Integer
        Dim SkCode As String
        Dim NewCode As String
        Dim Formatter As SkCodeFormatter
        Dim TagText As String
        Dim MyungAttr As String
        Dim FormatFunc As SkCodeFunc(Of String, String)
        Dim SelectQuery As String
        Dim oDataTable As DataTable
        Dim MyungRow As Integer
        Dim MyungCol As Integer

        With Spr.ActiveSheet
            If Strings.Left(Trim(.Cells(Row, Col).Tag & ""), 6) = "ta상병코드" Then
                CursorPos = TxtTextArea.SelectionStart
                If CursorPos > 0 Then
                    Dim HeadText As String = Mid(TxtTextArea.Text, 1, CursorPos)
                    BackText = Mid(TxtTextArea.Text, CursorPos + 1)
                    FrontText = HeadText
                    ' CR is removed and LF becomes a space, so a CRLF line break separates words
                    ' just as a space does. The last array entry is the word right before the
                    ' caret.
                    Words = Split(Replace(Replace(HeadText, vbCr, ""), vbLf, " "), " ")
                    LastIndex = UBound(Words)
                    ' Dots are stripped before the lookup, e.g. "J06.9" is searched as "J069".
                    SkCode = Trim(Replace(Words(LastIndex), ".", ""))
                    NewCode = ""
                    If SkCode.Length > 0 Then
                        Formatter = New SkCodeFormatter
                        TagText = Trim(.Cells(Row, Col).Tag & "")
                        ' "ta상병코드" is six characters long, so character 7 is the tag's suffix. For
                        ' example, "ta상병코드1" pairs with "ta상병명칭1".
                        MyungAttr = "ta상병명칭" & Mid(TagText, 7, 1)
                        Formatter.Source = SkCode
                        FormatFunc = New SkCodeFunc(Of String, String)(AddressOf Formatter.FormatSkCode)
                        ' Rows are sorted newest sk_ymd first, so the name comes from the most
                        ' recent entry for that code.
                        SelectQuery = String.Format(" SELECT {0} FROM {1}
                                 WHERE sk_code = '{2}' 
                                 ORDER BY sk_ymd DESC ", SkMyungField, SkTbl, SqlEscape(Formatter.Source))
                        oDataTable = My_SELECT(DbConnection, SelectQuery, WSREC.DBDir)
                        If oDataTable.Rows.Count > 0 Then
                            If FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, MyungAttr, "", MyungRow, MyungCol, "", False, "") Then
                                Dim SkMyung As String = oDataTable.Rows(0)(SkMyungField) & ""
                                ' A name already present in the cell (case-insensitive substring)
                                ' is not added again. Otherwise it is placed in an empty cell or
                                ' appended on a new line.
                                If InStr(CStr(.Cells(MyungRow, MyungCol).Value), SkMyung, CompareMethod.Text) <= 0 Then
                                    If .Cells(MyungRow, MyungCol).Value = "" Then
                                        .Cells(MyungRow, MyungCol).Value = SkMyung
                                    Else
                                        .Cells(MyungRow, MyungCol).Value = .Cells(MyungRow, MyungCol).Value & vbCrLf & SkMyung
                                    End If
                                Else
                                    ' On a duplicate the method returns before the text area is
                                    ' changed, so the raw code stays as typed.
                                    Msg(SkCode & "는 이미 등록하셨습니다.", MessageBoxButtons.OK, 1, "확인")
                                    Exit Sub
                                End If
                            End If
                            ' The text area is rewritten only when the code exists in the table.
                            ' If FormAttrSeek finds no name cell, the code is still formatted.
                            NewCode = FormatFunc.Invoke(SkCode)
                            ' The original word, dots included, is cut from the end of the head
                            ' text, then the formatted code and a line break are inserted, with
                            ' the caret placed right after them.
                            FrontText = Mid(FrontText, 1, FrontText.Length - Words(LastIndex).Length)
                            TxtTextArea.Text = FrontText & NewCode & vbCrLf & BackText
                            TxtTextArea.SelectionStart = (FrontText & NewCode & vbCrLf).Length
                        End If
                        oDataTable.Dispose()
                        oDataTable = Nothing
                    End If
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Ctrl+F opens the disease-code input window for the active cell's attribute tag, except on
    ''' the listed forms.
    ''' </summary>
    Private Sub sprForm_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprForm.DialogKey        'CTRL+F 적용
        If e.Control = True And e.KeyCode = Keys.F Then
            If CertAttrRecord.Form = "0104" Or CertAttrRecord.Form = "0106" _
                Or CertAttrRecord.Form = "0108" Or CertAttrRecord.Form = "0114" _
                Or CertAttrRecord.Form = "0502" Or CertAttrRecord.Form = "0915" _
                Or CertAttrRecord.Form = "0916" Then
                Exit Sub
            End If

            With sprForm.Sheets(0)
                ' The names are swapped, but the values are used consistently: ColIndex holds the
                ' active row and RowIndex the active column, so Cells(ColIndex, RowIndex)
                ' addresses the active cell.
                Dim RowIndex As Integer = .ActiveColumnIndex
                Dim ColIndex As Integer = .ActiveRowIndex
                Dim AttrCode As String = .Cells(ColIndex, RowIndex).Tag
                SkcodeInputFormLoad(AttrCode)
                e.Handled = True
            End With
        End If

    End Sub

    ''' <summary>
    ''' Forms "0902"/"0903" follow the database sequence on Enter. All other forms use the grid scan
    ''' in GetNextAttrFocus.
    ''' </summary>
    Private Sub sprForm_KeyUp(sender As Object, e As KeyEventArgs) Handles sprForm.KeyUp
        If (CertAttrRecord.Form = "0902" Or CertAttrRecord.Form = "0903") And e.KeyCode = Keys.Enter Then
            NextAttrMove()
            Exit Sub
        End If

        ' Plain Tab or Enter goes forward. Shift+Tab does not match here and falls through to the
        ' Prev branch.
        If e.KeyCode = Keys.Enter Or (Not e.Shift And e.KeyCode = Keys.Tab) Then
            ' Marking Tab as handled keeps the spreadsheet's own Tab movement from running on top
            ' of the custom focus move.
            If e.KeyCode = Keys.Tab Then
                e.Handled = True
            End If
            '포커스 다음 으로 
            GetNextAttrFocus("Next")
            Exit Sub
        End If

        If e.Shift = True And e.KeyCode = Keys.Tab Then    '시프트 탭 눌렀을 때 로직 추가
            '포커스 이전으로
            GetNextAttrFocus("Prev")
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Scans the sheet row by row from the active cell, forward ("Next") or backward ("Prev"), and
    ''' stops at the first cell whose tag kind is tx, cb, lb, dt or ta. A "ta" cell opens the
    ''' overlay text area instead of becoming the active cell.
    ''' </summary>
    Private Sub GetNextAttrFocus(ByVal Kijun As String)
        With Me.sprForm.Sheets(0)

            If .RowCount = 0 Then Exit Sub
            Dim RowIndex As Integer
            Dim ColIndex As Integer
            Dim NextRow As Integer
            Dim NextCol As Integer
            Dim AttrCodeS1 As String


            RowIndex = .ActiveRowIndex
            ColIndex = .ActiveColumnIndex
            NextRow = RowIndex
            ' Outside this case, the scan starts one column before or after the active cell, so
            ' the active cell itself is never picked.
            If ColIndex = .ColumnCount Then
                NextCol = ColIndex
            ElseIf Kijun = "Prev" Then
                NextCol = ColIndex - 1
            Else
                NextCol = ColIndex + 1
            End If

            Select Case Kijun
                Case "Prev"
                    For i As Integer = NextRow To 0 Step -1
                        For j As Integer = .ColumnCount - 1 To 0 Step -1
                            Dim NextAttr As String = Trim(.Cells(i, j).Tag & "")
                            If NextAttr = "" Then
                                Continue For
                            End If
                            ' On the starting row, cells to the right of the start column are
                            ' skipped going backward. Earlier rows are scanned across their full
                            ' width from the last column.
                            If i = RowIndex And j > NextCol Then
                                Continue For
                            End If
                            ' A leading three-digit index is removed, so "001tx..." is classified
                            ' as "tx".
                            If IsNumeric(Strings.Left(NextAttr, 3)) Then
                                AttrCodeS1 = Mid(NextAttr, 4)
                            Else
                                AttrCodeS1 = NextAttr
                            End If
                            Select Case Strings.Left(AttrCodeS1, 2)
                                Case "tx", "cb", "lb", "dt"
                                    ' Cells in row 0 or column 0 are never activated. The scan
                                    ' does not stop there and moves on to the next tagged cell.
                                    If i <> 0 And j <> 0 Then
                                        .SetActiveCell(i, j)
                                        Exit Sub
                                    End If
                                ' For "ta" cells the text area takes the stripped tag and is
                                ' cleared before being positioned over the cell.
                                Case "ta"
                                    TxtTextArea.Tag = AttrCodeS1
                                    TxtTextArea.Text = ""
                                    Call LocationOfTextInCell(sprForm, TxtTextArea, i, j)
                                    Exit Sub
                            End Select

                        Next j
                    Next i
                Case "Next"
                    For i As Integer = NextRow To .RowCount - 1
                        For j As Integer = 0 To .ColumnCount - 1
                            Dim NextAttr As String = Trim(.Cells(i, j).Tag & "")
                            If NextAttr = "" Then
                                Continue For
                            End If
                            ' Going forward, columns left of the start column are skipped only on
                            ' the starting row.
                            If i = RowIndex And j < NextCol Then
                                Continue For
                            End If
                            If IsNumeric(Strings.Left(NextAttr, 3)) = True Then
                                AttrCodeS1 = Mid(NextAttr, 4)
                            Else
                                AttrCodeS1 = NextAttr
                            End If

                            Select Case Strings.Left(AttrCodeS1, 2)
                                Case "tx", "cb", "lb", "dt"
                                    If i <> 0 And j <> 0 Then
                                        .SetActiveCell(i, j)
                                        Exit Sub
                                    End If
                                Case "ta"
                                    TxtTextArea.Tag = AttrCodeS1
                                    TxtTextArea.Text = ""
                                    Call LocationOfTextInCell(sprForm, TxtTextArea, i, j)
                                    Exit Sub
                            End Select

                        Next
                    Next
            End Select
        End With
    End Sub


    ''' <summary>
    ''' Moves to the attribute that follows the active cell in cfa_seq order for the current form
    ''' and version. Checkbox ("co") cells are toggled first.
    ''' </summary>
    Private Sub NextAttrMove()

        With sprForm.Sheets(0)
            Dim RowIndex As Integer = .ActiveRowIndex
            Dim ColIndex As Integer = .ActiveColumnIndex
            Dim AttrCode As String = Trim(.Cells(RowIndex, ColIndex).Tag)
            Dim AttrCodeS1 As String = Trim(.Cells(RowIndex, ColIndex).Tag)
            Dim Shock As String = ""
            Dim dRow As Integer
            Dim dCol As Integer

            If AttrCode = "" Then Exit Sub

            If IsNumeric(Strings.Left(AttrCode, 3)) Then
                AttrCode = Mid(AttrCode, 4)
            End If

            Select Case Strings.Left(AttrCode, 2)
                Case "co"
                    ' Only checkbox cells pass their raw three-character index prefix as the
                    ' cfa_index to match. Other kinds pass "", so they match only rows stored with
                    ' an empty index.
                    Shock = Strings.Left(AttrCodeS1, 3)
                    Call CheckonlyValueChange(RowIndex, ColIndex)
            End Select

            Select Case Strings.Left(AttrCode, 2)
                Case "tx", "co", "cb", "ck", "ta", "lb", "dt"
                    ' A result of row 0 or column 0 means no next attribute, and focus stays put.
                    NextAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, AttrCode, Shock, RowIndex, ColIndex, dRow, dCol)
                    '다음 좌표로 이동시킴 
                    If dRow <> 0 And dCol <> 0 Then .SetActiveCell(dRow, dCol)
            End Select
        End With
    End Sub

    '다음 좌표값 알아냄
    Private Sub NextAttrSeek(ByVal Form As String, ByVal Version As String, ByVal AttrCode As String, ByVal AttrIndex As String, ByVal Row As Integer, ByVal Col As Integer, ByRef dRow As Integer, ByRef dCol As Integer)
        ' Finds the attribute stored at exactly (Row, Col), then returns the position of the
        ' record with the next higher cfa_seq for the same form and version.
        Dim SelectQuery As String
        Dim oDataTable As DataTable = Nothing
        Dim nDataTable As DataTable = Nothing
        Dim TblName As String = "certificateformattr"
        Dim ColSeq As Integer

        SelectQuery = String.Format(" SELECT cfa_form, cfa_version, cfa_seq, cfa_attrcode, cfa_index, cfa_row, cfa_col FROM {0} 
                         WHERE cfa_attrcode = '{1}' 
                         AND cfa_form = '{2}'
                         AND cfa_version = '{3}'
                         AND cfa_index = '{4}'
                         AND cfa_row = '{5}'
                         AND cfa_col = '{6}'
                         ", TblName, SqlEscape(AttrCode), SqlEscape(Form), SqlEscape(Version), SqlEscape(AttrIndex), Row, Col)

        oDataTable = My_SELECT(DbConnection, SelectQuery, WSREC.DBDir)


        ' When the current cell is not found, dRow and dCol are left as the caller passed them.
        ' NextAttrMove passes 0, which means no move.
        If oDataTable.Rows.Count = 0 Then
            oDataTable.Dispose()
            oDataTable = Nothing
            Exit Sub
        End If

        ColSeq = oDataTable.Rows(0)("cfa_seq")

        ' LIMIT 1 with ORDER BY cfa_seq picks the nearest following record. For example, a current
        ' seq of 5 yields the row with the smallest seq above 5.
        SelectQuery = String.Format(" SELECT cfa_form, cfa_version, cfa_seq, cfa_attrcode, cfa_index, cfa_row, cfa_col FROM {0} 
                         WHERE cfa_form = '{1}'
                         AND cfa_version = '{2}'
                         AND cfa_seq > '{3}'
                         ORDER BY cfa_seq
                         LIMIT 1
                         ", TblName, SqlEscape(Form), SqlEscape(Version), ColSeq)

        nDataTable = My_SELECT(DbConnection, SelectQuery, WSREC.DBDir)

        ' After the last attribute, the outputs are reset to 0, so the caller keeps focus on the
        ' current cell.
        If nDataTable.Rows.Count = 0 Then
            nDataTable.Dispose()
            nDataTable = Nothing
            dRow = 0
            dCol = 0
            Exit Sub
        End If

        With nDataTable.Rows(0)
            dRow = .Item("cfa_row")
            dCol = .Item("cfa_col")
        End With

        oDataTable.Dispose()
        oDataTable = Nothing
        nDataTable.Dispose()
        nDataTable = Nothing
    End Sub


End Class
