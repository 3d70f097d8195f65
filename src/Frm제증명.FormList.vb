' Drives the form-list side of the certificate window. MakeFormList queries the local database for
' the newest version of each form the user may read or edit, and it fills sprFormList as a tree:
' one header row per class, with that class's forms below it. Double-clicking a form row copies
' its form, name and version into CertAttrRecord, and then loads the form into sprForm and resets
' the patient, history and button state around it; the other handlers then read CertAttrRecord's
' Form and Version. Right-clicks on the list open either a name search box or a context menu whose
' Tag holds "form|version" for downloading from the server. A day count stored in baselist sets
' the default StartDate.
#Region "Imports 문"
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports FarPoint.Win

Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup
Imports pelnodexCalculateStructure
Imports MySql.Data.MySqlClient

#End Region
Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Private & Public 변수"
#End Region
#Region "File Header"

    ''' <summary>
    ''' Toggles a checkbox cell on sheet 0 of sprForm and then updates linked cells for a few forms;
    ''' unlocked cells only. The cell Tag holds a three-digit key followed by an item name, and both
    ''' are taken apart below. Each branch treats a Value that is not a Boolean True as unchecked,
    ''' so an empty cell becomes True on its first toggle.
    ''' </summary>
    Private Sub CheckonlyValueChange(ByVal eRow As Integer, ByVal eCol As Integer)
        With sprForm.Sheets(0)
            Dim ChkStrTag As String
            If .Cells(eRow, eCol).Locked = False Then
                ChkStrTag = Trim(.Cells(eRow, eCol).Tag)

                Select Case .Cells(eRow, eCol).CellType().ToString()
                    Case "CheckBoxCellType" '체크박스 Value 셋팅 및 관련 Item Value Set
                        If .Cells(eRow, eCol).Locked = True Then Exit Sub '편집불가 항목이면 클릭 Event해도 의미가 없음. Exit
                        ' Drops the three-digit key, so a Tag of "005co_2_da1_1" gives
                        ' "co_2_da1_1", which is used to look up the item's data type.
                        Dim changeChkStrTag As String = Mid(.Cells(eRow, eCol).Tag, 4)  'ch + 숫자(key) + ???(key이후 항목).
                        Dim oDType As String = ""
                        ' The toggle runs only when DtypeSeek returns 10 for this form, version
                        ' and item; any other result leaves the cell as it is.
                        If DtypeSeek(CertAttrRecord.Form, CertAttrRecord.Version, changeChkStrTag, oDType) = 10 Then
                            ' For "005co_2_da1_1", SaveKey is 5 and SaveKeyItm is "co_2_da1_1";
                            ' SaveKey is also used later to choose the 0903 summary text.
                            Dim SaveKey As Integer = Val(Strings.Left(ChkStrTag, 3)) '키수정
                            Dim SaveKeyItm As String = Strings.Mid(ChkStrTag, 4) '키이후

                            .SetActiveCell(eRow, eCol)

                            ' For these form 0205 versions, the four keys form two groups, 000/005
                            ' and 006/007. Checking a key passes its own key plus both keys of the
                            ' other group to FormAttrChkSeek; unchecking only clears the cell.
                            If CertAttrRecord.Form = "0205" And (CertAttrRecord.Version = "20230301" Or CertAttrRecord.Version = "20230302" Or CertAttrRecord.Version = "20230314") And (ChkStrTag = "000co_2_da1_1" Or ChkStrTag = "005co_2_da1_1" Or ChkStrTag = "006co_2_da1_1" Or ChkStrTag = "007co_2_da1_1") Then

                                Select Case ChkStrTag
                                    Case "000co_2_da1_1"
                                        If TypeOf .Cells(eRow, eCol).Value Is Boolean AndAlso .Cells(eRow, eCol).Value = True Then
                                            .Cells(eRow, eCol).Value = False
                                        Else
                                            .Cells(eRow, eCol).Value = True
                                            FormAttrChkSeek(CertAttrRecord.Form, CertAttrRecord.Version, SaveKeyItm, "000", "006", "007")
                                        End If
                                    Case "005co_2_da1_1"
                                        If TypeOf .Cells(eRow, eCol).Value Is Boolean AndAlso .Cells(eRow, eCol).Value = True Then
                                            .Cells(eRow, eCol).Value = False
                                        Else
                                            .Cells(eRow, eCol).Value = True
                                            FormAttrChkSeek(CertAttrRecord.Form, CertAttrRecord.Version, SaveKeyItm, "005", "006", "007")
                                        End If
                                    Case "006co_2_da1_1"
                                        If TypeOf .Cells(eRow, eCol).Value Is Boolean AndAlso .Cells(eRow, eCol).Value = True Then
                                            .Cells(eRow, eCol).Value = False
                                        Else
                                            .Cells(eRow, eCol).Value = True
                                            FormAttrChkSeek(CertAttrRecord.Form, CertAttrRecord.Version, SaveKeyItm, "006", "000", "005")
                                        End If
                                    Case "007co_2_da1_1"
                                        If TypeOf .Cells(eRow, eCol).Value Is Boolean AndAlso .Cells(eRow, eCol).Value = True Then
                                            .Cells(eRow, eCol).Value = False
                                        Else
                                            .Cells(eRow, eCol).Value = True
                                            FormAttrChkSeek(CertAttrRecord.Form, CertAttrRecord.Version, SaveKeyItm, "007", "000", "005")
                                        End If
                                End Select
                            Else
                                ' General case: FormAttrChkSeek is called only when the box
                                ' becomes checked. Format(SaveKey, "000") rebuilds the padded
                                ' prefix, so key 5 is passed as "005" with no extra keys.
                                If TypeOf .Cells(eRow, eCol).Value Is Boolean AndAlso .Cells(eRow, eCol).Value = True Then
                                    .Cells(eRow, eCol).Value = False
                                Else
                                    .Cells(eRow, eCol).Value = True
                                    FormAttrChkSeek(CertAttrRecord.Form, CertAttrRecord.Version, SaveKeyItm, Format(SaveKey, "000"), "", "")
                                End If
                            End If

                            ' For form 0105, any tag ending in "co사망장소" (the last 6 characters)
                            ' refreshes the "tx사망장소" cell. The flag is True only when key 001 is
                            ' now checked, so checking another key or unchecking 001 passes False.
                            If CertAttrRecord.Form = "0105" Then
                                Dim tChkVisible As Boolean = False
                                If ChkStrTag = "001co사망장소" AndAlso .Cells(eRow, eCol).Value = True Then
                                    tChkVisible = True
                                End If
                                If Strings.Right(ChkStrTag, 6) = "co사망장소" Then
                                    FormAttrTxtSeek(CertAttrRecord.Form, CertAttrRecord.Version, "tx사망장소", tChkVisible)
                                End If

                            ElseIf CertAttrRecord.Form = "0903" And SaveKeyItm = "co판정" Then
                                ' FormAttrSeek reports where "ta종합소견" sits in FindLoop and
                                ' FindCol. If both are still 0, the code treats the cell as not
                                ' found and stops.
                                Dim FindLoop As Integer = 0
                                Dim FindCol As Integer = 0
                                FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta종합소견", "", FindLoop, FindCol, "", False, "")

                                If FindLoop = 0 And FindCol = 0 Then Exit Sub
                                ' Writes the text matching the clicked key 0 to 5, whether the box
                                ' was just checked or unchecked. Keys outside 0 to 5 leave the
                                ' target cell unchanged.
                                Select Case SaveKey
                                    Case 0
                                        .Cells(FindLoop, FindCol).Value = "결함이 전혀 없는 건강한자"
                                    Case 1
                                        .Cells(FindLoop, FindCol).Value = "경미한 결함이 있는 건강한 자"
                                    Case 2
                                        .Cells(FindLoop, FindCol).Value = "건강관리상 주의를 요하는 자"
                                    Case 3
                                        .Cells(FindLoop, FindCol).Value = "정밀검사가 필요한 진단미정자"
                                    Case 4
                                        .Cells(FindLoop, FindCol).Value = "일반병 유소유자"
                                    Case 5
                                        .Cells(FindLoop, FindCol).Value = "직업병 유소견자"
                                End Select
                            End If
                        End If
                End Select
            End If
        End With
    End Sub

    ''' <summary>
    ''' Events raised while FormLoad is False are ignored, so setting the checkbox during setup does
    ''' not rewrite cells.
    ''' </summary>
    Private Sub chkSamangTitle_CheckedChanged(sender As Object, e As EventArgs) Handles chkSamangTitle.CheckedChanged
        If FormLoad = False Then
            Exit Sub
        End If
        Try
            ' The checkbox means something different for each form: for these forms it picks one
            ' of two title strings in cell (1,1).
            If CertAttrRecord.Form = "0105" Or CertAttrRecord.Form = "0110" Then
                With sprForm.Sheets(0)
                    If chkSamangTitle.Checked = True Then
                        .Cells(1, 1).Value = "사망진단서"
                    Else
                        .Cells(1, 1).Value = "사망진단서(시체검안서)"
                    End If
                End With
            ElseIf CertAttrRecord.Form = "0304" Then ' 시술 및 수술확인서 시술확인서로 변경하는경우 글자 변경
                With sprForm.Sheets(0)
                    If chkSamangTitle.Checked = True Then
                        .Cells(1, 1).Value = "시  술  확  인  서"

                    Else
                        .Cells(1, 1).Value = "수  술  확  인  서"
                    End If
                End With
                ' Form 0304 also rewrites the body text through ReplaceTextSusulToSisul, using the
                ' same checked state as the title.
                ReplaceTextSusulToSisul(chkSamangTitle.Checked)
            ElseIf CertAttrRecord.Form = "0901" Or CertAttrRecord.Form = "0907" Then '위생관리서 이면지 체크 선택
                ' For forms 0901 and 0907 the checkbox changes no cell; it only sets
                ' CertAttrRecord.BacksidePrint for printing.
                Dim xSht As SheetView = sprForm.Sheets(0)
                With xSht
                    If chkSamangTitle.Checked = True Then
                        CertAttrRecord.BacksidePrint = True
                    Else
                        CertAttrRecord.BacksidePrint = False

                    End If

                End With
            End If
        Catch ex As Exception
            ' Any exception from the cell writes or helper calls is reported with a single generic
            ' message, and the handler ends.
            Msg("서식을 확인해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' An empty list ignores clicks. Otherwise every click goes to SpreadSort first.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        With sprList.Sheets(0)
            If .RowCount = 0 Then Exit Sub
            SpreadSort(sender, e)
            ' A right-click on a column header opens SprSearchShow for that column, labelled with
            ' the header text of header row 0.
            If e.Button = MouseButtons.Right And e.ColumnHeader = True Then
                SprSearchShow(sprList, 0, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Maps a three-digit class code to the title shown on its group row in sprFormList; an unknown
    ''' code gives an empty title.
    ''' </summary>
    Private Function TitleOfClass(ByVal cfClass As String) As String
        Select Case cfClass
            Case "100"
                TitleOfClass = "진단서"
            Case "200"
                TitleOfClass = "소견서"
            Case "300"
                TitleOfClass = "확인서"
            Case "400"
                TitleOfClass = "증명서"
            Case "500"
                TitleOfClass = "의뢰서"
            Case "800"
                TitleOfClass = "국민연금서식"
            Case "900"
                TitleOfClass = "기타서식"
            Case Else
                TitleOfClass = ""
        End Select
    End Function
    ''' <summary>
    ''' Rebuilds sprFormList from certificateform joined to ceruserauth. The derived table keeps
    ''' only the row whose cf_version is the highest for each cf_form, and only rows with cf_jungji
    ''' equal to '99991231' are listed.
    ''' </summary>
    Private Sub MakeFormList(Optional ByVal cClass As String = "", Optional ByVal SuperUser As Boolean = False, Optional ByVal SearchStr As String = "")
        Dim sQuery As String
        ' The SuperUser query has no cua_id filter and ignores cClass, so it covers every form
        ' that any non-excluded auth row allows. GROUP BY cf_class, a.cf_form folds the duplicates
        ' that several auth rows would give into one row per form.
        If SuperUser = True Then
            sQuery = " SELECT a.cf_class, a.cf_form, a.cf_formname, a.cf_version FROM certificateform a
                             INNER JOIN (
                             SELECT cf_form, MAX(cf_version) maxver FROM certificateform
                             GROUP BY cf_form
                             ) b
                             ON a.cf_form = b.cf_form AND a.cf_version = b.maxver
                             INNER JOIN ceruserauth ON a.cf_form = cua_form 
                             WHERE cf_jungji = '99991231' "
            ' The search text is escaped and wrapped in %...%, so it matches anywhere in the form
            ' name; a blank or whitespace-only value adds no filter.
            If Trim(SearchStr) <> "" Then
                sQuery = sQuery & String.Format(" AND cf_formname LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))
            End If
            sQuery = sQuery & "
                             AND cua_dc <> '1' 
                             AND (cua_read = '1' OR cua_auth = '1')
                             GROUP BY cf_class, a.cf_form 
                             ORDER BY cf_class ASC, a.cf_form ASC, cf_version ASC
"
        Else
            sQuery = " SELECT a.cf_class, a.cf_form, a.cf_formname, a.cf_version FROM certificateform a
                             INNER JOIN (
                             SELECT cf_form, MAX(cf_version) maxver FROM certificateform
                             GROUP BY cf_form
                             ) b
                             ON a.cf_form = b.cf_form AND a.cf_version = b.maxver
                             INNER JOIN ceruserauth ON a.cf_form = cua_form
                             WHERE cf_jungji = '99991231' "
            ' The class and name filters apply only when they are non-blank; the current user's ID
            ' is always required in this branch.
            If Trim(cClass) <> "" Then
                sQuery = sQuery & String.Format(" AND cf_class = '{0}' ", MySqlHelper.EscapeString(cClass))
            End If
            If Trim(SearchStr) <> "" Then
                sQuery = sQuery & String.Format(" AND cf_formname LIKE '%{0}%' ", MySqlHelper.EscapeString(SearchStr))
            End If

            sQuery = sQuery & String.Format(" AND cua_id = '{0}'
                              AND cua_dc <> '1' 
                              AND (cua_read = '1' OR cua_auth = '1')
                              GROUP BY cf_class, a.cf_form 
                              ORDER BY cf_class ASC, a.cf_form ASC, cf_version ASC ", MySqlHelper.EscapeString(CerUserRecord.ID & ""))
        End If


        ' The ORDER BY on cf_class matters below: a new group row starts each time the class
        ' changes, so unsorted classes would make repeated group headers.
        Dim 서식테이블 As DataTable = My_SELECT(DbConnection, sQuery, WSREC.DBDir)  ' MySQL Table 변수에 담는다.
        Dim RecCnt As Integer = 서식테이블.Rows.Count
        If RecCnt > 0 Then
            Dim Sht As SheetView = sprFormList.Sheets(0)
            ' The old rows are cleared and removed before sizing, so nothing from an earlier list
            ' survives.
            Sht.ClearRange(0, 0, Sht.RowCount, Sht.ColumnCount, True)
            Sht.RowCount = 0
            Sht.RowCount = 서식테이블.Rows.Count

            Dim sL% = -1
            Dim SaveClass As String = ""
            For Each 서식Rows As DataRow In 서식테이블.Rows
                With Sht
                    Dim cf_class = Trim(서식Rows("cf_class") & "")
                    ' A new class adds one extra row for its group header, spanned across all
                    ' columns. Example: classes 100, 100, 200 give 3 data rows plus 2 headers,
                    ' laid out as header 0, forms 1 and 2, header 3, form 4.
                    If SaveClass <> cf_class Then
                        Sht.RowCount += 1
                        sL = sL + 1
                        Node_Create(sprFormList.Sheets(0), sL, 0, cf_class, TitleOfClass(cf_class), MinusImg, PlusImg, Nothing)
                        .AddSpanCell(sL, 0, 1, .ColumnCount)
                        SaveClass = cf_class
                    End If

                    ' Each data row is linked to its class node and gets its name, form and
                    ' version; the double-click and right-click handlers read these three columns
                    ' back.
                    sL = sL + 1


                    SubNode_Add(sprFormList.Sheets(0), sL, 0, cf_class, "", False)
                    .Cells(sL, .Columns("제증명종류").Index).Value = Trim(서식Rows("cf_formname") & "")
                    .Cells(sL, .Columns("Form").Index).Value = Trim(서식Rows("cf_form") & "")
                    .Cells(sL, .Columns("Version").Index).Value = Trim(서식Rows("cf_version") & "")

                End With
            Next
            Sht = Nothing
        Else
            ' No matching forms leaves the list empty with no rows.
            With sprFormList.Sheets(0)
                .ClearRange(0, 0, .RowCount, .ColumnCount, True)
                .RowCount = 서식테이블.Rows.Count
            End With
        End If
        서식테이블 = Nothing
    End Sub
    ''' <summary>
    ''' Loads the double-clicked form. Group header rows have no name, form or version, so the blank
    ''' checks below make double-clicks on them do nothing.
    ''' </summary>
    Private Sub sprFormList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellDoubleClick
        With sprFormList.Sheets(0)
            Dim cf_formname As String = Trim(.Cells(e.Row, .Columns("제증명종류").Index).Value)
            If cf_formname = "" Then Exit Sub
            Dim cf_form As String = Trim(.Cells(e.Row, .Columns("Form").Index).Value)
            If cf_form = "" Then Exit Sub
            Dim cf_version As String = Trim(.Cells(e.Row, .Columns("Version").Index).Value)
            If cf_version = "" Then Exit Sub

            ' CertAttrRecord is filled first because the loading, history, attribute and info
            ' calls that follow read Form, Version and Chart from it.
            CertAttrRecord.Form = cf_form
            CertAttrRecord.FormName = cf_formname
            CertAttrRecord.Version = cf_version

            Call TongSeekBtnEnabled()
            Call JindanBtnEnabled()

            hInfoClear()
            pInfoClear()

            Call TextCellClear(TxtCellRecord, TxtTextArea)

            ' The form layout is loaded into sprForm before History, Attrinit and InfoSet, which
            ' work on the loaded sheet, and before the patient details are filled in.
            CertificateController.OneFormLoad(sprForm, CertAttrRecord.Form, CertAttrRecord.FormName, CertAttrRecord, "", True)
            cmbGubun.Text = CertAttrRecord.Form + " " + CertAttrRecord.FormName
            History(CertAttrRecord.Form, False)
            Attrinit(CertAttrRecord.Form, CertAttrRecord.Version, "0", False, False)
            InfoSet(Trim(txtChart.Text), Trim(txtChart.Tag), True, True)
            JinryoSkListRead(CertAttrRecord.Chart, CertAttrRecord.Yuhyung)   '<---2024-05-07
            ' Chooses the optional buttons for the form. For 0401, sBtnBirth is shown only when
            ' the birth link flag is on; otherwise its visibility is left unchanged.
            Select Case CertAttrRecord.Form
                Case "0201", "0202", "0206", "0504", "0505", "0503", "0501" '정보로만 송출한양식은 기존 서식 가져오지않음.
                    IbSearchAdd("", "") '환자정보가 있으면 수행.
                    sBtn이전서식불러오기.Visible = False
                    sBtnBirth.Visible = False
                Case "0205", "0918"
                    '2023-02-15 0205양식으로 발행하면 같은양식 내용 불러오기.
                    sBtn이전서식불러오기.Visible = True
                    sBtnBirth.Visible = False
                Case "0401" '2024-03-27 출생통보서 출생연동 사용.
                    sBtn이전서식불러오기.Visible = False
                    If pelnodexModCommon.BaseListData.연동관련.출생통보연동 = True Then
                        sBtnBirth.Visible = True
                    End If
                Case Else
                    sBtn이전서식불러오기.Visible = False
                    sBtnBirth.Visible = False
            End Select
            TitleSet(CertAttrRecord.Form, CertAttrRecord.FormName)
            sBtnInjukSeek.Enabled = True
            bBtn새로저장.Enabled = False
            ' The issue date is reset to today each time a form is loaded. The calls that follow
            ' refresh the print checkboxes, the issue cell, the requester and the hospital seal on
            ' the new sheet.
            dtpBalhang.Value = Format(Date.Now, "yyyy-MM-dd")
            JuminPrintCheckBoxChk()
            WonBonPrintCheckBoxChk()
            BalHangCellValueChange()
            SinchungUserRead()
            HospitalJikIn(sprForm, False)
            sprForm.Refresh()
        End With
    End Sub


    ''' <summary>
    ''' Only header clicks sort the history grid; clicks on cells are ignored.
    ''' </summary>
    Private Sub sprAllHistory_CellClick(sender As Object, e As CellClickEventArgs) Handles sprAllHistory.CellClick
        If e.ColumnHeader = True Then
            SpreadSort(sprAllHistory, e)
        End If
    End Sub
    ''' <summary>
    ''' Downloads the form chosen from the context menu. sprFormList_CellClick stores its Tag as
    ''' "form|version", and any other shape is ignored.
    ''' </summary>
    Private Sub 서식내려받기_Click(sender As Object, e As EventArgs) Handles 서식내려받기.Click
        Dim 배열 As String() = Split(FormContextMenu.Tag.ToString(), "|")
        If 배열.Length = 2 Then
            Dim 양식 As String = 배열(0)

            Dim 버전 As String = 배열(1)

            Dim myServerConct As MySqlConnection = Nothing
            ' The form itself is downloaded before its attributes, and the success message shows
            ' only after both calls when the connection result is "Y".
            If ServerConnectMariaDB(myServerConct) = "Y" Then
                cls제증명.FormDownLoad(myServerConct, 양식, 버전)
                cls제증명.FormAttrDownLoad(myServerConct, 양식, 버전)
                Msg("성공적으로 다운로드했습니다.", MessageBoxButtons.OK, 1, "")
            End If
            ' The connection is closed whenever an object exists, including when
            ' ServerConnectMariaDB did not return "Y".
            If myServerConct IsNot Nothing Then
                myServerConct.Close()
                myServerConct.Dispose()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only right-clicks act. Right-clicking the header of column 1 opens the search box;
    ''' right-clicking a form row opens the download menu for it.
    ''' </summary>
    Private Sub sprFormList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellClick
        '오른쪽 클릭 시 Form/Version 메뉴 표시
        '제증명종류 헤더 클릭 시 TextBox 출력(양식 검색기능 넣음)
        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader = True And e.Column = 1 Then
                txtSearch.Text = ""
                txtSearch.Visible = True
                txtSearch.Focus()
            Else
                With sprFormList.Sheets(0)
                    Dim cf_form As String = Trim(.Cells(e.Row, .Columns("Form").Index).Value)
                    Dim cf_version As String = Trim(.Cells(e.Row, .Columns("Version").Index).Value)
                    If cf_form = "" Or cf_version = "" Then Exit Sub
                    .SetActiveCell(e.Row, e.Column)

                    ' The Tag is read back and split on "|" by 서식내려받기_Click.
                    FormContextMenu.Tag = cf_form + "|" + cf_version
                    FormContextMenu.Show(MousePosition)
                End With
            End If

        End If

    End Sub

    ''' <summary>
    ''' Pressing Enter rebuilds the list filtered by the typed name with no class filter; an empty
    ''' box lists every allowed form.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim SearchText As String = Trim(txtSearch.Text + "")
            ' The IDs ADMINISTRATOR and @SUPER, in any letter case, get the list without per-user
            ' authorization.
            Dim SuperUser As Boolean = IIf(UCase(CerUserRecord.ID) = "ADMINISTRATOR" Or UCase(CerUserRecord.ID) = "@SUPER", True, False)
            Call MakeFormList("", SuperUser, SearchText)


            txtSearch.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box hides it without searching.
    ''' </summary>
    Private Sub txtSearch_Leave(sender As Object, e As EventArgs) Handles txtSearch.Leave
        txtSearch.Visible = False
    End Sub

    ''' <summary>
    ''' Returns True only when the server connection succeeds and FormAttrDownLoad reports success;
    ''' in every other case it returns False.
    ''' </summary>
    Private Function DownLoad_ServerFormAttr(ByVal Form As String, ByVal Version As String) As Boolean
        Dim myServerConct As MySqlConnection = Nothing
        DownLoad_ServerFormAttr = False
        If ServerConnectMariaDB(myServerConct) = "Y" Then

            ' The shared attribute and attribute-item tables are downloaded before the form's own
            ' attributes.
            cls제증명.AttrDownLoad(myServerConct, False)
            cls제증명.AttrItemDownLoad(myServerConct)

            DownLoad_ServerFormAttr = cls제증명.FormAttrDownLoad(myServerConct, Form, Version)
        End If
        If myServerConct IsNot Nothing Then
            myServerConct.Close()
            myServerConct.Dispose()
        End If

    End Function
    ''' <summary>
    ''' Stores the day count in bl_etc1 of the baselist row with 'JJM' and 'Date', the same row and
    ''' column that SearchDateSettingRead reads. REPLACE INTO writes over a row that clashes on a
    ''' unique key.
    ''' </summary>
    Private Sub SearchDateSettingSave(ByVal SetDay As String)
        Dim sQuery As String
        sQuery = String.Format("REPLACE INTO baselist 
                                      ( bl_gubun, bl_code, bl_myung, bl_etc1, bl_etc2, bl_etc3, bl_etc4, bl_etc5
                                       ) VALUES (
                                        'JJM', 'Date', '', '{0}', '', '', '', '')", MySqlHelper.EscapeString(SetDay & ""))

        My_EXECUTE(DbConnection, sQuery, WSREC.DBDir)
    End Sub
    ''' <summary>
    ''' Sets StartDate from the saved day count; with no saved row or an empty value it uses today.
    ''' </summary>
    Private Sub SearchDateSettingRead()
        Dim sQuery As String
        sQuery = " SELECT bl_etc1 FROM baselist WHERE bl_gubun = 'JJM' AND bl_code = 'Date' "

        Dim baseTable = My_SELECT(DbConnection, sQuery, WSREC.DBDir)  ' MySQL Table 변수에 담는다.

        If baseTable.Rows.Count > 0 Then
            Dim DayTerm As String = baseTable.Rows(0).Item(Trim("bl_etc1"))
            bEdit서식조회시작일자설정.EditValue = DayTerm
            If DayTerm <> "" Then
                ' The string is converted to a number for AddDays, so "30" sets StartDate to 30
                ' days before now.
                Dim setDate As Date = Date.Now.AddDays(-DayTerm)
                StartDate.Value = setDate
            Else
                StartDate.Value = Date.Now
            End If
        Else
            StartDate.Value = Date.Now
        End If
        baseTable.Dispose()
        baseTable = Nothing
    End Sub


    ''' <summary>
    ''' The handler has no body, so double-clicks on the form sheet do nothing here.
    ''' </summary>
    Private Sub sprForm_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprForm.CellDoubleClick

    End Sub

#End Region

End Class
