' Lays out a certificate form on the first sheet of sprForm using attribute rows for one form code
' and version. Those rows come from the local certificateformattr table joined to certificateattr,
' and are downloaded from the server first when none exist locally. Each row names a cell, an
' attribute code and a field type. The code unlocks that cell, sets its font and gives it a
' starting value based on the type, the code and several option checkboxes. Form-specific helpers
' then run for each row, and a stored base text, where one is defined, overrides the value last.
' After the loop a few form-wide passes run and the query result is disposed.
Option Explicit On
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.Editors
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports FarPoint.CalcEngine
Imports pelnodexCalculateStructure.csCalculateStructure


Imports pelnodexCalculateStructure
Imports pelnodexCalculateStructure.Calculate
Imports pelnodexCalculateStructure.CalculateDate
Imports pelnodexCalculateStructure.ValueSharing

Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexControlStyle
Imports pelnodexControlStyle.ControlStyle
Imports pelnodexPrint
Imports pelnodexPrint.Prt
Imports pelnodexPrint.PrtDirect
Imports pelnodexPrint.PrtDirect2
Imports pelnodexControls




Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Init된 Form Code로부터 초기 셋팅인 경우이다. 즉, DLL 응용프로그램으로부터 넘겨 받아 적용시킨다.
    ''' </summary>
    Private Sub Attrinit(ByVal Form As String, ByVal Version As String, ByVal Gubun As String, Optional RecordClear As Boolean = False, Optional Formji As Boolean = False)
        Dim rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim Rowi As Integer, Coli As Integer
        Dim Attrtext As String, AttrBaseText As String, AAttr As String, Base As String
        ' One TextCellType instance is created per call and is given to every lb연번호 cell,
        ' replacing whatever cell type that cell had.
        Dim cell As TextCellType = New TextCellType
        Dim cnt As Integer

        '신규로 제증명을 작성한 경우
        If RecordClear = True Then
            '-- 기존의 Program Name 을 Save한다.

            Dim fName As String = CertAttrRecord.FormName
            Dim gubun1 As String = CertAttrRecord.Saup

            ' The record is wiped and then refilled with the kept Saup and FormName plus the new
            ' Form and Version, so nothing else from the previous certificate carries over into
            ' the new one.
            CertAttrRecord = Nothing
            CertAttrRecord.Saup = gubun1
            CertAttrRecord.Form = Form
            CertAttrRecord.Version = Version
            CertAttrRecord.FormName = fName

            ' The button states are switched for a freshly started certificate.
            sBtnInjukSeek.Enabled = True
            bBtn새로저장.Enabled = False
        End If
        ' With no rows on the sheet there is no layout to fill, so the attribute query is never
        ' run; a failed download below also leaves RowCount at 0.
        If ((sprForm.Sheets(0).RowCount = 0)) Then
            Exit Sub
        End If

        ' Today's date as yyyyMMdd is passed to maxYeonNO, together with the form code, to get a
        ' serial number.
        Dim mingo = Format(Date.Now, "yyyyMMdd")
        cnt = 0
        ' cnt counts successful downloads and is cleared by a failed one. The loop repeats only
        ' while exactly one has succeeded, so any failed download or a second successful download
        ' ends the screen with an error.
        Do While (1)
            ' Each result row pairs one placed field of the form (cfa_ columns: row, column, type,
            ' index) with its attribute definition (ca_ columns: base flag, base text, extra
            ' settings).
            SQL = " SELECT * FROM certificateformattr "
            SQL = SQL & " INNER JOIN certificateattr ON cfa_attrcode = ca_attrcode "
            ' Backslashes are doubled and single quotes doubled before the values are placed
            ' inside quoted SQL literals.
            SQL = SQL & " WHERE cfa_form = '" & Replace(Replace(Form, "\", "\\"), "'", "''") & "' "
            SQL = SQL & " AND cfa_version = '" & Replace(Replace(Version, "\", "\\"), "'", "''") & "' "

            ' When this returns rows the loop ends, so rs always holds a non-empty result once the
            ' loop is left normally.
            rs = My_SELECT(DbConnection, SQL, WSREC.DBDir)
            If (rs.Rows.Count <> 0) Then
                Exit Do
            End If

            If DownLoad_ServerFormAttr(Form, Version) = True Then
                cnt = cnt + 1
            Else
                cnt = 0
            End If

            If (cnt <> 1) Then
                Msg("서식이 정상적으로 불러지지 않았습니다." & vbCrLf & "제증명을 다시 실행해주세요.", MessageBoxButtons.OK, 1, "")
                ' Clearing the rows blanks the screen, so no partially laid-out form is left
                ' behind.
                sprForm.Sheets(0).RowCount = 0
                Exit Sub
            End If
        Loop


        For Each row As DataRow In rs.Rows
            Rowi = row("cfa_row")
            Coli = row("cfa_col")
            AAttr = Trim(row("cfa_type") & "")
            Base = Trim(row("ca_base") & "")
            AttrBaseText = Trim(row("ca_basetext") & "")
            Attrtext = Trim(row("cfa_attrcode") & "")

            ' ca_etc3 is read as "active,size,bold", for example "True,12,False", which gives
            ' 12-point regular text. With fewer than three parts, the defaults "False,9,False" are
            ' used.
            Dim hanjaArr As String() = Trim(row("ca_etc3") & "").Split(",")
            If hanjaArr.Length < 3 Then
                hanjaArr = {"False", "9", "False"}
            End If
            Dim HanjaActiveYn As Boolean = (hanjaArr.ElementAt(0) = "True")
            ' Val yields 0 for a non-numeric size, and a size of 0 leaves the font unchanged
            ' below.
            Dim HanjaSize As Integer = Val(hanjaArr.ElementAt(1))
            Dim HanjaBoldYn As Boolean = (hanjaArr.ElementAt(2) = "True")

            ' cfa_index tells apart several cells that share one attribute code, such as the two
            ' co상병 check cells.
            Dim cfaIndex As Integer = Val(row("cfa_index") & "")

            '연변호 필요한 경우를 대비 - 2019.05.27
            If (Gubun = "0") Then           'Init한 경우에만 신규연번호 제공
                ' The call runs for every attribute row while Gubun is "0", so CertAttrRecord.Num
                ' is already set before an lb연번호 row formats it below.
                CertAttrRecord.Num = maxYeonNO(mingo, Form)
            End If

            'spread Entry setting
            With sprForm.Sheets(0)
                ' Only this unlock checks that the position is inside the sheet; every later
                ' access uses Rowi and Coli without a bounds check.
                If Rowi < .RowCount And Coli < .ColumnCount Then
                    .Cells(Rowi, Coli).Locked = False
                End If

                ' When Formji is set, the address, place, image, admission-check and
                ' medical-institution codes listed first skip the rest of this row entirely: no
                ' font, no type default, no helpers and no base text.
                If (Formji = True) Then
                    Select Case (Attrtext)
                        Case "tt환자의주소2"
                            Continue For
                        Case "ttHomeAddress"
                            Continue For
                        Case "ttHomeAddress2"
                            Continue For
                        Case "tt주소"
                            Continue For
                        Case "tt사망장소2"
                            Continue For
                        Case "tt주소2"
                            Continue For
                        Case "tt주소10", "tt사고발생장소", "tt주소11"
                            Continue For
                        Case "tt주소9", "ttAddress", "tt주소12", "tt주소13"
                            Continue For
                        Case "tt산모의주소", "tt출생장소"
                            Continue For
                        Case "tt주소7", "tt사산아산모의주소", "tt사산장소", "tt주소3", "tt주소8"
                            Continue For
                        Case "im보장구이미지"
                            Continue For
                        Case "cb입원확인여부"
                            Continue For
                        Case "tt의료기관1", "tt의료기관2", "tt진료기간", "tt주소18", "tt주소21"
                            Continue For
                        Case "txSign", "txDocSign", "txDocSignEng"
                            ' Signature cells get their background handled by
                            ' CellSetting_backSign; the TEXT branch below still writes the "(인)"
                            ' or "(Signature)" placeholder.
                            CellSetting_backSign(.Cells(Rowi, Coli), Nothing)
                        Case "tx발병일진단일"
                            If (WSREC.Setup79 = "Y") Then
                                .Cells(Rowi, Coli).Value = "진 단 일"
                            Else
                                .Cells(Rowi, Coli).Value = "발 병 일"
                            End If
                        Case "tx수술일자진단일"
                            If (WSREC.Setup205 = "Y") Then
                                .Cells(Rowi, Coli).Value = "수 술 일 자"
                            Else
                                .Cells(Rowi, Coli).Value = "진 단 일"
                            End If
                        Case "txtitle"
                            If (Form = "0304") Then
                                If chkSamangTitle.Checked = True Then
                                    .Cells(Rowi, Coli).Value = "시  술  확  인  서"
                                Else
                                    .Cells(Rowi, Coli).Value = "수  술  확  인  서"
                                End If
                            End If
                        ' Values set in this block can be overwritten by the type-based defaults
                        ' that follow, which is why the base-text check is repeated at the end of
                        ' the row.
                        Case "lb연번호", "dt진단일", "tx진단년", "tx진단월", "tx진단일", "dt발행일", "dt영문발행일", "dt영문발행일1", "dt영문발행일2", "dt영문진단일", "dt검사일", "dt진료기간4", "dt진료기간5", "dt판단일"
                            .Cells(Rowi, Coli).Value = ""
                        Case "lbPageBreak"
                            .Rows(Rowi).PageBreak = True
                            .Cells(Rowi, Coli).Value = ""
                        Case "tt주소15"
                            .Cells(Rowi, Coli).Value = "⑥ Present address"
                        Case "tt주소16", "tt주소17"
                            .Cells(Rowi, Coli).Value = "Address"
                        Case Else
                            .Cells(Rowi, Coli).Value = Nothing
                    End Select
                    '문구 기본셋팅 확인..210910
                    If Base = "1" And AttrBaseText <> "" Then       '해당개체가 문구기본설정이 있을 때
                        .Cells(Rowi, Coli).Value = row("ca_basetext")
                    End If
                End If

                ' Attribute codes starting with "ta" are passed to GcTextBoxConvert for this cell.
                If Microsoft.VisualBasic.Left(Attrtext, 2) = "ta" Then
                    GcTextBoxConvert(sprForm, Rowi, Coli)

                End If

                ' When the setting is active and the size is positive, the font keeps its family
                ' and takes the stored size and style. For example, "True,14,True" gives 14-point
                ' bold.
                If (HanjaActiveYn) Then
                    Dim hanjaFontStyle As FontStyle
                    If (HanjaBoldYn) Then
                        hanjaFontStyle = FontStyle.Bold
                    Else
                        hanjaFontStyle = FontStyle.Regular
                    End If
                    If (HanjaSize > 0) Then
                        .Cells(Rowi, Coli).Font = New Font(.Cells(Rowi, Coli).Font.FontFamily,
                                                           CSng(HanjaSize), hanjaFontStyle)
                    End If
                Else
                    ' Otherwise the font that CellX returns for the same position is written back
                    ' onto the cell.
                    Dim fntCell As Font = CellX(sprForm.Sheets(0), Rowi, Coli).Font
                    sprForm.Sheets(0).Cells(Rowi, Coli).Font = fntCell
                End If


                ' The field type is upper-cased, so the stored type text matches regardless of its
                ' letter case; a type not listed here keeps whatever value was set above.
                Select Case UCase(AAttr)
                    Case "TEXT", "NUMERIC", "COMBO"
                        Select Case Attrtext
                            Case "txSign", "txDocSign", "txSpeDocSign"
                                .Cells(Rowi, Coli).Value = "(인)"
                            Case "txDocSignEng"
                                .Cells(Rowi, Coli).Value = "(Signature)"
                            Case "cb입원확인여부"
                                ' The admission-check combo is made editable and preset to "하였음"
                                ' only on forms 0301 to 0307, and only when the cell really is a
                                ' ComboBoxCellType.
                                If (Form = "0301" Or Form = "0302" Or Form = "0303" Or Form = "0304" Or Form = "0305" Or Form = "0306" Or Form = "0307") Then
                                    If (TypeOf .Cells(Rowi, Coli).CellType Is ComboBoxCellType) Then
                                        CType(.Cells(Rowi, Coli).CellType, ComboBoxCellType).Editable = True '입원확인여부
                                        .Cells(Rowi, Coli).Value = "하였음"
                                    End If
                                End If
                            Case "tx발병일진단일"
                                If (WSREC.Setup79 = "Y") Then  '서식인쇄 진단일로 발병일로 표시 체크
                                    .Cells(Rowi, Coli).Value = "진 단 일"
                                Else
                                    .Cells(Rowi, Coli).Value = "발 병 일"
                                End If
                            Case "tx수술일자진단일"
                                If (WSREC.Setup205 = "Y") Then
                                    .Cells(Rowi, Coli).Value = "수 술 일 자"
                                Else
                                    .Cells(Rowi, Coli).Value = "진 단 일"
                                End If
                            Case "txtitle"
                                If (Form = "0304") Then
                                    If chkSamangTitle.Checked = True Then
                                        .Cells(Rowi, Coli).Value = "시  술  확  인  서"
                                    Else
                                        .Cells(Rowi, Coli).Value = "수  술  확  인  서"
                                    End If
                                End If
                            ' The three split diagnosis-date fields take today's four-digit year,
                            ' two-digit month and two-digit day only while the "set to today"
                            ' checkbox is checked; otherwise they start blank.
                            Case "tx진단년"
                                If (bChk확인서진단일자현재일로세팅.Checked) Then
                                    .Cells(Rowi, Coli).Value = Format(Date.Now, "yyyy")
                                Else
                                    .Cells(Rowi, Coli).Value = ""
                                End If
                            Case "tx진단월"
                                If (bChk확인서진단일자현재일로세팅.Checked) Then
                                    .Cells(Rowi, Coli).Value = Format(Date.Now, "MM")
                                Else
                                    .Cells(Rowi, Coli).Value = ""
                                End If
                            Case "tx진단일"
                                If (bChk확인서진단일자현재일로세팅.Checked) Then
                                    .Cells(Rowi, Coli).Value = Format(Date.Now, "dd")
                                Else
                                    .Cells(Rowi, Coli).Value = ""
                                End If
                            Case "tx병원직인"
                                .Cells(Rowi, Coli).Value = ""
                            Case "cb신속항원검사제목"
                                .Cells(Rowi, Coli).Value = "코로나19 신속항원검사 확인서"
                            Case Else
                                .Cells(Rowi, Coli).Value = ""
                        End Select
                    Case "TEXTAREA"
                        .Cells(Rowi, Coli).Value = ""
                    Case "DATE/TIME"
                        Select Case Attrtext
                            ' Issue, diagnosis, examination and judgement dates default to the
                            ' current date and time.
                            Case "dt발행일", "dt진단일", "dt영문발행일", "dt영문발행일1", "dt영문발행일2", "dt영문진단일", "dt검사일", "dt진료기간4", "dt진료기간5", "dt판단일", "dt판단일시"
                                .Cells(Rowi, Coli).Value = Date.Now
                            Case "dt발병일"
                                ' The onset date is prefilled only on form 0301 with the same "set
                                ' to today" checkbox checked.
                                If (Form = "0301" And bChk확인서진단일자현재일로세팅.Checked) Then
                                    .Cells(Rowi, Coli).Value = Date.Now
                                Else
                                    .Cells(Rowi, Coli).Value = Nothing
                                End If
                            Case "dt신검판정일"
                                ' The checkbox decides whether the judgement-date cell stays
                                ' editable; it starts empty either way.
                                If (bChk일반채용신검서식에판정일추가.Checked) Then
                                    .Cells(Rowi, Coli).Locked = False
                                Else
                                    .Cells(Rowi, Coli).Locked = True
                                End If
                                .Cells(Rowi, Coli).Value = Nothing '2022_0105
                            Case Else
                                .Cells(Rowi, Coli).Value = Nothing
                        End Select
                        ' For a date field whose code contains both "dt" and "시간", a
                        ' DateTimeCellType shows ":" while empty. The modified cell type is
                        ' assigned back to the cell.
                        If (InStr(Attrtext, "dt", CompareMethod.Text) > 0 And InStr(Attrtext, "시간", CompareMethod.Text) > 0) Then
                            If TypeOf .Cells(Rowi, Coli).CellType Is DateTimeCellType Then
                                Dim dt02 As DateTimeCellType = .Cells(Rowi, Coli).CellType
                                dt02.NullDisplay = ":"
                                .Cells(Rowi, Coli).CellType = dt02
                            End If
                        End If
                    Case "LABEL"
                        If (Trim(Attrtext) = "lb연번호") Then
                            ' The serial number is shown with ten digit places split 4-6; for
                            ' example, a Num of "1234567" is shown as "0001-234567".
                            .Cells(Rowi, Coli).Value = Format(Val(CertAttrRecord.Num), "0000-000000")
                            .Cells(Rowi, Coli).CellType = cell
                        ElseIf (Trim(Attrtext) = "lbPageBreak") Then
                            .Rows(Rowi).PageBreak = True
                            .Cells(Rowi, Coli).Value = ""
                        ElseIf (Trim(Attrtext) = "lb신검판정일") Then
                            If (bChk일반채용신검서식에판정일추가.Checked) Then
                                .Cells(Rowi, Coli).Value = "판정일 :"
                            Else
                                .Cells(Rowi, Coli).Value = ""
                            End If
                        Else
                            .Cells(Rowi, Coli).Value = ""
                        End If
                    Case "CHECK", "CHECKONLY"
                        ' The co상병 pair starts with index 0 checked and index 1 unchecked.
                        If (Trim(Attrtext) = "co상병" And cfaIndex = 0) Then
                            .Cells(Rowi, Coli).Value = True
                        ElseIf (Trim(Attrtext) = "co상병" And cfaIndex = 1) Then
                            .Cells(Rowi, Coli).Value = False
                        ElseIf (Trim(Attrtext) = "coilbanadd" And cfaIndex = 1) Then
                            ' Checking coilbanadd index 1 also writes the title "진   단   서" into
                            ' cell (1,1), which sits outside this row's own position.
                            .Cells(Rowi, Coli).Value = True
                            .Cells(1, 1).Value = "진   단   서"
                        ElseIf (Trim(Attrtext) = "coilbanadd" And cfaIndex = 0) Then
                            .Cells(Rowi, Coli).Value = False
                        ElseIf (Trim(Attrtext) = "co개인위생" Or Trim(Attrtext) = "co목욕" Or Trim(Attrtext) = "co식사" Or Trim(Attrtext) = "co용변" Or Trim(Attrtext) = "co계단오르내리기" Or Trim(Attrtext) = "co착탈의" Or Trim(Attrtext) = "co대변조절" Or Trim(Attrtext) = "co소변조절" Or Trim(Attrtext) = "co이동" Or Trim(Attrtext) = "co보행" Or Trim(Attrtext) = "co휠체어이동" Or Trim(Attrtext) = "ck수진자" Or Trim(Attrtext) = "ck보건소장" Or Trim(Attrtext) = "ck주소불명미상" Or Trim(Attrtext) = "ck감염병명1급" Or Trim(Attrtext) = "ck감염병명2급" Or Trim(Attrtext) = "ck감염병명3급") Then
                            .Cells(Rowi, Coli).Value = False
                        Else
                            .Cells(Rowi, Coli).Value = False
                        End If
                End Select

            End With

            ' The form-specific helpers run for every row that was not skipped, after the generic
            ' defaults, so they can overwrite those values.
            SamangJindanBase(AAttr, Attrtext, cfaIndex, Rowi, Coli, Formji)

            '2021_1208 진단서/소견서 해당서식 필드에 영문형태로 자동표시.
            If (bChk영문서식에연월일영문형태표시.Checked And (Form = "0102" Or Form = "0112" Or Form = "0115" Or Form = "0116" Or Form = "0402")) Then
                DateAttrinEnglish(AAttr, Attrtext, Rowi, Coli)
            End If

            If (Form = "0928" Or Form = "0932") Then    '코로나19 신속항원검사 확인서/ 신속항원검사결과 통지서
                CoronaAntigenTestBase(AAttr, Attrtext, cfaIndex, Rowi, Coli, Formji, Form)
            End If

            ' Run last in the row, a defined base text replaces any value set by the defaults or
            ' helpers above.
            If Base = "1" And AttrBaseText <> "" Then       '해당개체가 문구기본설정이 있을 때
                sprForm.Sheets(0).Cells(Rowi, Coli).Value = row("ca_basetext")
            End If
        Next

        ' On form 0304 with the title checkbox set, the wording is switched once for the whole
        ' sheet, matching the "시술" title chosen for txtitle above.
        If Form = "0304" And chkSamangTitle.Checked = True Then
            ReplaceTextSusulToSisul(True)
        End If

        ' These form-wide passes run after every attribute cell has been filled.
        HideSkAttrInIbwonForm()

        JangkiBalYmdToText()
        JindanKibonSetting()
        ' rs is disposed only on this normal path; the early exits above leave it as it is.
        Call rs.Dispose()

    End Sub
End Class
