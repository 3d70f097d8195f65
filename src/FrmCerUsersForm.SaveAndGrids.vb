' Saves and edits per-user form permissions for a certificate-users screen, and wires up the
' grids, tabs and buttons that feed the save. In single mode, UsersSave writes each visible row of
' sprList to ceruserauth as an insert or an update, and mirrors it through cls제증명's auth table and
' log. Rows hidden with the Delete key become soft deletes in ceruserauth and hard deletes in
' authnew. In batch mode, UsersSaveBatch hands each user row of sprUserList to ChartFormAdd. Both
' routines set usersSaveDone only when they reach their end, and cmdSave_Click clears the form
' only in that case, while tab and sheet changes reload lists once FormLoadChk is set.
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType

Partial Public Class FrmCerUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Set to True only on the last line of UsersSave and of UsersSaveBatch, so any early Exit Sub
    ''' (validation failure or a "No" answer) leaves it False and the form keeps its contents.
    ''' </summary>
    Private usersSaveDone As Boolean = False

#Region "사용자설정 저장,삭제,FORM Clear"
    '사용자 FORM  관련
    ''' <summary>
    ''' 단일사용자 서식 추가
    ''' </summary>
    Private Function spreadToType(ByVal UsID As String, ByVal Row As Integer, ByVal seq As Integer) As UserAuthModel
        Dim FORMRecord As New UserAuthModel
        With sprList.ActiveSheet
            FORMRecord.ProMyung = Trim(CellX(sprList.ActiveSheet, Row, "서식명칭").Text)
            FORMRecord.ProCode = Trim(CellX(sprList.ActiveSheet, Row, "서식코드").Text)
            '전체
            FORMRecord.Auth = "0"
            If CellX(sprList.ActiveSheet, Row, "전체").Value = True Then
                FORMRecord.Auth = "1"
            End If
            '조회
            FORMRecord.Search = "0"
            If CellX(sprList.ActiveSheet, Row, "조회").Value = True Then
                FORMRecord.Search = "1"
            End If
            '저장
            FORMRecord.Insert = "0"
            If CellX(sprList.ActiveSheet, Row, "저장").Value = True Then
                FORMRecord.Insert = "1"
            End If

            '수정
            '없음
            FORMRecord.Update = "0"
            '삭제
            FORMRecord.Delete = "0"
            If CellX(sprList.ActiveSheet, Row, "삭제").Value = True Then
                FORMRecord.Delete = "1"
            End If
            '인쇄
            FORMRecord.Printed = "0"
            If CellX(sprList.ActiveSheet, Row, "인쇄").Value = True Then
                FORMRecord.Printed = "1"
            End If

            ' The sequence is stored as text exactly as the caller passes it.
            FORMRecord.ProSeq = CStr(seq)
            '입력사용자
            FORMRecord.InUser = CerUserRecord.ID
            '사용자 셋팅
            FORMRecord.User = UsID
            '권한설정
            FORMRecord.proAuth(1) = FORMRecord.Auth
            FORMRecord.proAuth(2) = FORMRecord.Search
            FORMRecord.proAuth(3) = FORMRecord.Insert
            FORMRecord.proAuth(4) = FORMRecord.Update
            FORMRecord.proAuth(5) = FORMRecord.Delete
            FORMRecord.proAuth(6) = FORMRecord.Printed
            ' newAuth is the concatenation of the proAuth slots. For example, with slots 1 to 6
            ' set to 0,1,1,0,0,1 that part reads "011001", and UsersSave compares it with oldAuth
            ' to choose the log type.
            FORMRecord.newAuth = Join(FORMRecord.proAuth, "")

        End With
        Return FORMRecord
    End Function
    '사용자 FORM 저장
    Private Sub UsersSave()

        Dim UsRecord As New UserAuthModel

        Dim UsersID As String
        Dim UsersNAME As String
        Dim order As Integer
        Dim ProMyung As String
        Dim ProCode As String

        Dim strQuery = ""
        '등록된 서식이 없는경우
        If sprList.ActiveSheet.RowCount = 0 Then
            Msg("추가된 서식이 없습니다.!!!")
            Exit Sub
        End If
        UsersID = Trim(txtUsID.Text)
        UsersNAME = Trim(txtUsName.Text)
        '사용자 설정
        '사용자 선택
        If Trim(UsersID) = "" Then
            Msg("사용자를 선택하세요.!!!")
            Exit Sub
        End If
        If mod제증명.UserExist(UsersID) = False Then
            Msg("사용자관리에 등록되지 않은 사용자입니다.!!!" & vbCrLf & vbCrLf & "사용자관리에 사용자를 등록하세요.!!!")
            Exit Sub
        End If
        If Msg(UsersID & "(" & UsersNAME & ")의 서식을 저장하시겠습니까?",
                                                  MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        ' order counts only rows with a non-blank name, so cua_seq runs 1,2,3… over named rows
        ' even when blank or hidden rows sit between them.
        order = 0
        With sprList.ActiveSheet
            Dim 화면상_invisible_row = New List(Of Integer)
            For i = 0 To sprList.ActiveSheet.RowCount - 1
                'visible row checking....DELETE배제
                If Not sprList.ActiveSheet.Rows(i).Visible = True Then
                    화면상_invisible_row.Add(i)
                    Continue For
                End If
                ' Column 0 and column 1 are read by position here, while spreadToType reads the
                ' same data through CellX by header name.
                ProCode = Trim(.GetText(i, 0))
                ProMyung = Trim(.GetText(i, 1))
                '전체
                Dim toBool As Func(Of Boolean, String) = Function(bool)
                                                             Return If(bool, "1", "0")
                                                         End Function
                '전체
                Dim pro_all = toBool(.Cells(i, .Columns("전체").Index).Value)
                '조회
                Dim pro_read = toBool(.Cells(i, .Columns("조회").Index).Value)
                '저장
                Dim pro_insert = toBool(.Cells(i, .Columns("저장").Index).Value)
                '수정
                '없음
                '삭제
                Dim pro_delete = toBool(.Cells(i, .Columns("삭제").Index).Value)
                '인쇄
                Dim pro_print = toBool(.Cells(i, .Columns("인쇄").Index).Value)

                UsRecord = spreadToType(UsersID, i, order)

                ' Rows whose name is blank get no database write and do not advance order.
                If Trim(ProMyung) <> "" Then
                    order = order + 1
                    'cerUserAuth
                    If UserFormExist(UsersID, ProMyung) = False Then
                        strQuery = "REPLACE INTO ceruserauth "
                        strQuery = strQuery & " ( cua_form, cua_formname, cua_id, cua_seq, cua_auth, cua_read, cua_insert, cua_delete, cua_print, cua_certyn, cua_dc, "
                        strQuery = strQuery & " cua_inuser, cua_upuser, cua_dcuser, cua_indate, cua_update, cua_dcdate, cua_insign, cua_upsign, cua_dcsign, cua_incert, "
                        strQuery = strQuery & " cua_upcert, cua_dccert, cua_etc1, cua_etc2, cua_etc3, cua_etc4, cua_etc5 ) "
                        strQuery = strQuery & " VALUES ( "
                        ' New rows start with cua_certyn and cua_dc at '0'. cua_indate is the
                        ' server time formatted as a 14-digit yyyyMMddHHmmss string, and the other
                        ' update, delete, sign and cert columns are left blank or NULL.
                        strQuery = strQuery & " '" & SqlEscape(ProMyung) & "' , '" & SqlEscape(ProCode) & "' , '" & SqlEscape(UsersID) & "' , " & order & " ,  '" & pro_all & "', '" & pro_read & "' , '" & pro_insert & "' , '" & pro_delete & "' , '" & pro_print & "' , '0' , '0' , "
                        strQuery = strQuery & " '" & SqlEscape(CerUserRecord.ID) & "' , '' , '' , DATE_FORMAT(now(),'%Y%m%d%H%i%s') , '' , '' , NULL , NULL , NULL , '' , "
                        strQuery = strQuery & " '' , '' , '' , '' , '' , '' , '' ) "
                        My_EXECUTE(DbConnection, strQuery, WSREC.DBDir)
                        'AuthTable INSERT
                        cls제증명.authTableInsert(UsRecord, "C")
                        'Insert LOG
                        cls제증명.authLogTableInsert(UsRecord, "A", "", "C")
                    Else
                        '업데이트
                        strQuery = " UPDATE ceruserauth SET "
                        strQuery = strQuery & " cua_auth = '" & pro_all & "' , "
                        strQuery = strQuery & " cua_read = '" & pro_read & "' , "
                        strQuery = strQuery & " cua_insert = '" & pro_insert & "' , "
                        strQuery = strQuery & " cua_delete = '" & pro_delete & "' , "
                        strQuery = strQuery & " cua_print = '" & pro_print & "' , "
                        strQuery = strQuery & " cua_upuser = '" & SqlEscape(CerUserRecord.ID) & "' , "
                        strQuery = strQuery & " cua_update =  DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
                        strQuery = strQuery & " WHERE cua_id = '" & SqlEscape(UsersID) & "' "
                        strQuery = strQuery & " AND cua_form = '" & SqlEscape(ProMyung) & "' "
                        ' Rows already marked deleted (cua_dc = '1') are not revived by this
                        ' update.
                        strQuery = strQuery & " AND cua_dc <> '1' "
                        My_EXECUTE(DbConnection, strQuery, WSREC.DBDir)
                        'AuthTable업데이트
                        If progAuthChecked(UsRecord.proAuth) Or userAuthExist(UsersID, UsRecord.ProCode, UsRecord.oldAuth) Then
                            'AuthTable INSERT
                            cls제증명.authTableInsert(UsRecord, "C")
                            'Update LOG
                            If Trim(UsRecord.oldAuth) = Trim(UsRecord.newAuth) Then
                                'Insert LOG
                                cls제증명.authLogTableInsert(UsRecord, "A", "", "C")
                            Else
                                'Insert LOG
                                cls제증명.authLogTableInsert(UsRecord, "U", "", "C")
                            End If
                        End If
                    End If
                End If
            Next
            ' Second pass: each hidden row is a candidate deletion for this user.
            For intIndex As Integer = 0 To 화면상_invisible_row.Count - 1
                'SPREAD에서 삭제된 DB있을경우 DB삭제
                ProMyung = Trim(.Cells(화면상_invisible_row(intIndex), .Columns("서식코드").Index).Value)
                ' DataChk returns True when a visible row still carries the same code, for example
                ' when a form was deleted and added again. In that case no delete is issued.
                If Not DataChk(ProMyung) Then
                    '권한이 있을경우 서식명칭 가지고 옴.
                    Dim UsRecord2 = If(cls제증명.GetauthNewDeleteList(UsersID, "C").Find(Function(m) m.ProCode = ProMyung), cls제증명.GetauthNewDelete(UsersID, "C"))
                    '삭제(Mark) cerauthuser에서
                    strQuery = " UPDATE ceruserauth SET "
                    ' ceruserauth rows are only flagged with cua_dc = '1'; the authnew rows in the
                    ' next statement are physically removed.
                    strQuery = strQuery & " cua_dc = '1' "
                    strQuery = strQuery & " WHERE cua_id = '" & SqlEscape(UsersID) & "' "
                    strQuery = strQuery & " AND cua_form = '" & SqlEscape(ProMyung) & "' "
                    My_EXECUTE(DbConnection, strQuery, WSREC.DBDir)
                    '삭제(Mark) authnew에서
                    strQuery = $" DELETE FROM authnew 
        WHERE auth_index = '1' 
        AND auth_user = '{SqlEscape(UsersID)}'
        AND auth_procode = '{SqlEscape(ProMyung)}'
	      And auth_gubun = 'C'"
                    My_EXECUTE(DbConnection, strQuery, WSREC.DBDir)
                    cls제증명.authLogTableInsert(UsRecord2, "D", "", "C")
                End If
            Next
        End With
        usersSaveDone = True

    End Sub
    ''' <summary>
    ''' Returns True if any visible sprList row has a 서식코드 equal to form. Hidden rows are ignored,
    ''' so a code that appears only in hidden rows returns False.
    ''' </summary>
    Private Function DataChk(ByVal form As String) As Boolean
        For Each idx As Integer In Enumerable.Range(0, sprList.ActiveSheet.RowCount)
            If sprList.ActiveSheet.Rows(idx).Visible = True Then
                If form = CellX(sprList.ActiveSheet, idx, "서식코드").Value Then Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Maps Nothing to "" and escapes the value with the MySQL connector helper, so it can be
    ''' placed between the single quotes of the concatenated SQL above.
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function
    ''' <summary>
    ''' Requires at least one user in sprUserList and one form in sprList. It then calls
    ''' ChartFormAdd for every user row with a non-blank ID, passing that row's column 1 text. Rows
    ''' with a blank ID are skipped silently.
    ''' </summary>
    Private Sub UsersSaveBatch()
        Dim userID As String
        Dim formID As String
        Dim i As Integer = 0

        If sprUserList.ActiveSheet.RowCount = 0 Then
            Msg("추가된 사용자가 없습니다.!!!")
            Exit Sub
        End If
        If sprList.ActiveSheet.RowCount = 0 Then
            Msg("추가된 서식이 없습니다.!!!")
            Exit Sub
        End If
        With sprUserList.ActiveSheet
            For i = 0 To .RowCount - 1
                userID = Trim(.GetText(i, 0))

                '사용자 선택
                If Trim(userID) <> "" Then
                    formID = Trim(.GetText(i, 1))
                    ChartFormAdd(userID, formID)
                End If

            Next
        End With
        usersSaveDone = True
    End Sub
    ''' <summary>
    ''' Discards edits by clearing the form and reloading the list from its source.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        UsersClear()
        ListLoad()
    End Sub

    ''' <summary>
    ''' The delete mode is chosen by the selected tab's caption: "단일" passes False and "일괄추가" passes
    ''' True. Any other caption deletes nothing but still clears the form.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Dim tabItem = tabList.SelectedTab.Text
        Select Case tabItem
            Case "단일"
                UsersDelete(False)
            Case "일괄추가"
                UsersDelete(True)
        End Select
        UsersClear()
    End Sub

    ''' <summary>
    ''' Disposing the form closes it without a save prompt.
    ''' </summary>
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        ' The flag is reset first so that a True left over from an earlier save cannot trigger the
        ' clear when this save stops early.
        usersSaveDone = False
        ' Tab index 0 is the single-user save and index 1 is the batch save.
        Select Case tabList.SelectedTabIndex
            Case 0
                UsersSave()
            Case 1
                UsersSaveBatch()
        End Select
        ' The form is cleared only when the save ran to the end.
        If usersSaveDone Then UsersClear()

    End Sub

#End Region

#Region "추가서식 Spread"


    '서식리스트 클릭
    Private Sub sprForms_CellClick(sender As Object, e As Spread.CellClickEventArgs) Handles sprForms.CellClick
        ' A left click on the header of column 0 toggles that column for every row. Column Tag
        ' records the state: 1 means all rows were checked, so the next click unchecks them.
        If e.Button = MouseButtons.Left Then
            With sprForms.ActiveSheet
                If e.ColumnHeader And e.Column = 0 Then
                    '전체체크
                    If .Columns(e.Column).Tag = 1 Then
                        For i As Integer = 0 To .RowCount - 1
                            .Cells(i, e.Column).Value = False
                        Next
                        .Columns(e.Column).Tag = 0
                    Else
                        For i As Integer = 0 To .RowCount - 1
                            .Cells(i, e.Column).Value = True
                        Next
                        .Columns(e.Column).Tag = 1
                    End If
                End If
            End With
        ElseIf e.Button = MouseButtons.Right And e.ColumnHeader And e.Column <> 0 Then
            Dim spd As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)
            SprSearchShow(spd, spd.ActiveSheetIndex, e.Column, spd.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
        Else
            '우클릭
            mnuSub.Show(Control.MousePosition, ToolStripDropDownDirection.BelowRight)
        End If
    End Sub

    '서식리스트 더블클릭
    Private Sub sprForms_CellDoubleClick(sender As Object, e As Spread.CellClickEventArgs) Handles sprForms.CellDoubleClick
        ' The row added is the active row, which the double-click has just set.
        Dim i As Integer = sprForms.ActiveSheet.ActiveRowIndex
        FormAdd(i)
    End Sub
#End Region

#Region "사용자 그룹설정 Spread"

    '그룹권한설정 리스트 클릭
    Private Sub sprList_CellClick(sender As Object, e As Spread.CellClickEventArgs) Handles sprList.CellClick
        ' Columns 0 and 1 hold code and name, so only header clicks on the checkbox columns from 2
        ' onward toggle values.
        If e.Column >= 2 Then
            If e.Button = MouseButtons.Left And e.ColumnHeader Then
                GetCheckBoxValue(e.Column)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Toggles a checkbox column of sprList based on n, the number of unchecked rows. If the column
    ''' is mixed, only the unchecked cells are checked. If none are unchecked, the column and 전체 are
    ''' cleared in every row. If all are unchecked, the column is checked and 전체 is set for rows
    ''' whose columns 3 to 6 are all checked. Column 2 also drives columns 3 to 6.
    ''' </summary>
    Private Sub GetCheckBoxValue(ByVal column As Integer)
        Dim Spd = sprList.Sheets(0)
        Dim n As Integer
        For i = 0 To Spd.RowCount - 1
            If CellX(Spd, i, column).Value = False Then
                n += 1
            End If
        Next

        ' Example with 4 rows: 1 unchecked gives n=1, the mixed case, and fills that cell; 0
        ' unchecked clears all; 4 unchecked checks all. With 0 rows n=0, and the clearing loop
        ' does nothing.
        If n > 0 And Not n = Spd.RowCount Then
            For i = 0 To Spd.RowCount - 1
                If CellX(Spd, i, column).Value = False Then
                    CellX(Spd, i, column).Value = True
                    If column = 2 Then
                        ' n is reused as the column counter here; the branch has already been
                        ' chosen, so overwriting it does not change which branch runs.
                        For n = 3 To 6
                            CellX(Spd, i, n).Value = True
                        Next
                    End If
                End If
            Next
        ElseIf n = 0 Then
            For i = 0 To Spd.RowCount - 1
                CellX(Spd, i, column).Value = False
                ' Unchecking any single permission also unchecks 전체 in that row.
                CellX(Spd, i, "전체").Value = False
                If column = 2 Then
                    For n = 3 To 6
                        CellX(Spd, i, n).Value = False
                    Next
                End If
            Next
        ElseIf n = Spd.RowCount Then
            For i = 0 To Spd.RowCount - 1
                Spd.Cells(i, column).Value = True
                Dim flags = True
                If column = 2 Then
                    For n = 3 To 6
                        CellX(Spd, i, n).Value = True
                    Next
                End If
                ' 전체 is set only when all of columns 3 to 6 are checked in the row. It is never
                ' cleared in this branch.
                For n = 3 To 6
                    If CellX(Spd, i, n).Value = False Then flags = False
                Next
                If flags = True Then CellX(Spd, i, "전체").Value = True
            Next
        End If
    End Sub

    '그룹권한설정 리스트 키다운
    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        ' The Delete key hides rows instead of removing them, so UsersSave can find them among the
        ' invisible rows and delete them from the database.
        If sprList.ActiveSheet.RowCount > 0 Then
            Select Case e.KeyCode
                Case Keys.Delete
                    SelectedAllVisible()
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Hides the selected rows of sprList, or the active row when none are selected, and then moves
    ''' the active cell onto a visible row. It does nothing when the active row is already hidden.
    ''' </summary>
    Private Sub SelectedAllVisible()
        With sprList.ActiveSheet
            If .Rows(.ActiveRowIndex).Visible = True Then
                Dim selectedRows As List(Of Integer) = GetSelectedRows()

                For Each a In selectedRows
                    ' laster is the last visible row before hiding and lastsel the last one after
                    ' hiding; comparing with laster detects that the hidden row was the final
                    ' visible one.
                    Dim laster As Integer = GetTrueLastData()
                    .Rows(a).Visible = False

                    Dim visibleRowIdx As Integer = Rowvisisbile()
                    Dim activeRowIdx As Integer = ActiveRow()
                    Dim lastsel As Integer = GetTrueLastData()
                    ' With a multi-row selection the active cell is only moved down by the
                    ' selection size, and the single-row repositioning below is skipped.
                    If selectedRows.Count > 1 Then
                        .SetActiveCell(a + selectedRows.Count, .ActiveColumnIndex)
                        Continue For
                    End If
                    ' The loop stops as soon as the active row is visible. Otherwise it jumps to
                    ' the new last visible row, the first visible row, or the next visible row at
                    ' or after the old active position.
                    For j = activeRowIdx To .RowCount - 1
                        If .Rows(.ActiveRowIndex).Visible = True Then Exit For
                        If .ActiveRowIndex = laster Then
                            .SetActiveCell(lastsel, .ActiveColumnIndex)
                        ElseIf j = visibleRowIdx Then
                            .SetActiveCell(visibleRowIdx, .ActiveColumnIndex)
                        Else
                            .SetActiveCell(activeRowIdx, .ActiveColumnIndex)
                        End If
                    Next

                Next

                ' With no selection only the active row is hidden, and the same repositioning is
                ' applied.
                If selectedRows.Count = 0 Then
                    Dim laster As Integer = GetTrueLastData()
                    .ActiveRow.Visible = False

                    Dim visibleRowIdx As Integer = Rowvisisbile()
                    Dim activeRowIdx As Integer = ActiveRow()
                    Dim lastsel As Integer = GetTrueLastData()
                    For j = activeRowIdx To .RowCount - 1
                        If .Rows(.ActiveRowIndex).Visible = True Then Exit For
                        If .ActiveRowIndex = laster Then
                            .SetActiveCell(lastsel, .ActiveColumnIndex)
                        ElseIf j = visibleRowIdx Then
                            .SetActiveCell(visibleRowIdx, .ActiveColumnIndex)
                        Else
                            .SetActiveCell(activeRowIdx, .ActiveColumnIndex)
                        End If
                    Next

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rows are gathered from bottom to top and only count if the cell in the active column is
    ''' selected.
    ''' </summary>
    Private Function GetSelectedRows() As List(Of Integer)
        Dim selectedRows As New List(Of Integer)
        With sprList.ActiveSheet
            For i As Integer = .RowCount - 1 To 0 Step -1

                If .IsSelected(i, .ActiveColumnIndex) Then
                    selectedRows.Add(i)
                End If
            Next
            Return selectedRows
        End With
    End Function

    ''' <summary>
    ''' Index of the first visible row; returns 0 when every row is hidden, even though row 0 is
    ''' then hidden too.
    ''' </summary>
    Private Function Rowvisisbile()
        With sprList.ActiveSheet
            For i As Integer = 0 To .RowCount - 1
                If .Rows(i).Visible = True Then Return i
            Next
            Return 0
        End With
    End Function

    ''' <summary>
    ''' Index of the last visible row, with the same 0 fallback as Rowvisisbile.
    ''' </summary>
    Private Function GetTrueLastData()
        With sprList.ActiveSheet
            For i As Integer = .RowCount - 1 To 0 Step -1
                If .Rows(i).Visible = True Then Return i
            Next
            Return 0
        End With

    End Function
    ''' <summary>
    ''' First visible row at or after the active row; if none exists it returns 0 rather than
    ''' searching upward.
    ''' </summary>
    Private Function ActiveRow()
        With sprList.ActiveSheet
            For i As Integer = .ActiveRowIndex To .RowCount - 1
                If .Rows(i).Visible = True Then Return i
            Next
            Return 0
        End With
    End Function
#End Region

#Region "사용자 리스트"

    '리스트클릭
    Private Sub sprRUser_CellClick(sender As Object, e As Spread.CellClickEventArgs) Handles sprRUser.CellClick, sprSUser.CellClick
        ' Shared by sprRUser and sprSUser, so the sender decides which grid is acted on.
        Dim spd As FarPoint.Win.Spread.FpSpread = CType(sender, FarPoint.Win.Spread.FpSpread)

        If e.Button = MouseButtons.Left Then
            SpreadSort(spd, e)
        ElseIf e.Button = MouseButtons.Right And e.ColumnHeader Then
            SprSearchShow(spd, spd.ActiveSheetIndex, e.Column, spd.ActiveSheet.ColumnHeader.Cells(0, e.Column).Text)
        ElseIf e.Button = MouseButtons.Right And Not e.ColumnHeader And spd.Name = sprSUser.Name And spd.ActiveSheet.SheetName = "사용자별" Then
            ctmsAdd.Show(Control.MousePosition)
        End If
    End Sub

    '리스트더블클릭 사용자
    Private Sub sprRUser_CellDoubleClick(sender As Object, e As Spread.CellClickEventArgs) Handles sprRUser.CellDoubleClick
        With sprRUser.ActiveSheet
            Dim strID As String = .GetText(e.Row, 0)
            Dim strNAME As String = .GetText(e.Row, 1)
            Dim strBu As String = .GetText(e.Row, 2)
            Dim strJinchal As String = .GetText(e.Row, 3)
            Dim strJungji As String = .GetText(e.Row, 4)

            ' Switches to the single-user tab before loading, so the loaded forms appear on the
            ' tab that UsersSave reads.
            If Trim(strID) <> "" Then
                tabList.SelectedTabIndex = 0
                UserFormsLoad(strID, strNAME)
            End If
        End With
    End Sub

    '리스트더블클릭 사용자
    Private Sub sprSUser_CellDoubleClick(sender As Object, e As Spread.CellClickEventArgs) Handles sprSUser.CellDoubleClick
        Dim s As New memberRecord
        With sprSUser.ActiveSheet
            ' A row without a memberRecord tag keeps the new record. The ID test below then skips
            ' it, because VB's string comparison treats Nothing as equal to "".
            If TypeOf (.Cells(e.Row, 0).Tag) Is memberRecord Then s = CType(.Cells(e.Row, 0).Tag, memberRecord)
        End With
        If Not s.ID = "" Then
            With sprSUser.ActiveSheet
                ' In single mode (index 0) the user's forms are loaded for editing; in batch mode
                ' (index 1) the user is appended to the batch list.
                Select Case tabList.SelectedTabIndex
                    Case 0
                        '단일처리일때
                        UserFormsLoad(s.ID, s.Name)
                    Case 1
                        '일괄처리일때
                        UserAdd(s.ID, s.Name, s.Bu, s.Jinchal, s.Jungji)
                End Select
            End With
        End If
    End Sub

    '사용자 리스트 키다운
    Private Sub sprUserList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprUserList.KeyDown
        Dim i As Integer
        With sprUserList.ActiveSheet
            i = .ActiveRowIndex
            Select Case e.KeyCode
                Case Keys.Delete
                    ' Unlike sprList, rows here are removed outright, because UsersSaveBatch only
                    ' reads the rows that remain.
                    If .RowCount = 0 Then Exit Sub
                    .RemoveRows(i, 1)
            End Select
        End With
    End Sub

#End Region

#Region "사용자 등록 모두이동"

    ''' <summary>
    ''' Both menu items call FormBatchAdd; they differ only in the flag passed, "1" here and "0" for
    ''' 선택이동.
    ''' </summary>
    Private Sub 모두이동_Click(sender As Object, e As EventArgs) Handles 모두이동.Click
        FormBatchAdd("1")
    End Sub

    Private Sub 선택이동_Click(sender As Object, e As EventArgs) Handles 선택이동.Click
        FormBatchAdd("0")
    End Sub
#End Region

#Region "tabControl"
    Private Sub tabUser_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabUser.SelectedTabChanged
        ' FormLoadChk keeps these reloads from running while the form is still initialising.
        If FormLoadChk Then
            btnChkAddShown()

            ' The list to reload is chosen by the caption of the newly selected tab.
            Select Case tabUser.SelectedTab.Text
                Case "등록사용자"

                    UserListLoad()
                Case "사용자조회"

                    UsersLoad()
                Case "서식조회"

                    FormsLoad()
            End Select
        End If
    End Sub
#End Region

#Region "sprSuser"

    ''' <summary>
    ''' Switching between the sprSUser sheets reloads users for the new sheet and rechecks the
    ''' batch-add button.
    ''' </summary>
    Private Sub sprSUser_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprSUser.ActiveSheetChanged

        If FormLoadChk Then
            btnChkAddShown()
            UsersLoad()
        End If

    End Sub


    '부서 전체 체크
    Private Sub sprSUser_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprSUser.ButtonClicked
        If sprSUser.ActiveSheet.SheetName = "부서별" Then
            With sprSUser.Sheets("부서별")
                ' On the "부서별" sheet a checkbox in column C marks a department header row. Its
                ' value is copied into the 아이디 column of the rows below it, stopping at the next
                ' row whose C cell is a checkbox. Example: headers at rows 0 and 3, so clicking
                ' row 0 sets rows 1 and 2.
                If e.Column = .Columns("C").Index Then
                    Dim mode As Boolean = .Cells(e.Row, e.Column).Value
                    For i = e.Row + 1 To .RowCount - 1
                        If TypeOf .Cells(i, .Columns("C").Index).CellType Is CheckBoxCellType Then
                            Exit For
                        Else
                            .Cells(i, .Columns("아이디").Index).Value = mode
                        End If
                    Next
                End If
            End With
        End If
    End Sub
#End Region

#Region "btnChkAdd"
    ''' <summary>
    ''' The button is visible only when sprSUser shows "부서별", tabUser shows "사용자조회" and tabList
    ''' shows "일괄추가". The result is also returned so callers can gate work on it.
    ''' </summary>
    Private Function btnChkAddShown() As Boolean
        Dim show As Boolean = IIf(sprSUser.ActiveSheet.SheetName = "부서별" AndAlso tabUser.SelectedTab.Text = "사용자조회" AndAlso tabList.SelectedTab.Text = "일괄추가", True, False)
        btnChkAdd.Visible = show
        Return show
    End Function
    Private Sub btnChkAdd_Click(sender As Object, e As EventArgs) Handles btnChkAdd.Click
        ' The visibility condition is re-evaluated, so the click adds no one unless all three
        ' conditions still hold.
        If btnChkAddShown() Then
            With sprSUser.Sheets("부서별")
                For r = 0 To .RowCount - 1
                    If TypeOf (.Cells(r, 0).Tag) Is memberRecord Then
                        Dim s As memberRecord = CType(.Cells(r, 0).Tag, memberRecord)
                        ' A checked cell's Boolean value is compared with the string "True". Only
                        ' rows tagged with a memberRecord and checked are added to the batch list.
                        If .Cells(r, .Columns("아이디").Index).Value = "True" Then UserAdd(s.ID, s.Name, s.Bu, s.Jinchal, s.Jungji)
                    End If
                Next
            End With
        End If
    End Sub
#End Region

#Region "tabList"
    Private Sub tabList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabList.SelectedTabChanged
        If FormLoadChk Then
            Call btnChkAddShown()
        End If
    End Sub

#End Region

#Region "sprSUser"
    ''' <summary>
    ''' For each selected row of sprSUser, a left double-click is simulated on column 0, reusing
    ''' sprSUser_CellDoubleClick. On the "사용자별" sheet, tabList is first switched to TabItem5, so
    ''' that handler's tab-index choice sees that tab.
    ''' </summary>
    Private Sub tsmAdd_Click(sender As Object, e As EventArgs) Handles tsmAdd.Click
        With sprSUser.ActiveSheet
            For rr = 0 To .RowCount - 1
                If .SheetName = "사용자별" Then tabList.SelectedTab = TabItem5
                If .IsSelected(rr, .ActiveColumnIndex) Then sprSUser_CellDoubleClick(sprSUser, New FarPoint.Win.Spread.CellClickEventArgs(sprSUser.GetRootWorkbook, rr, 0, 0, 0, MouseButtons.Left, False, False))
            Next

        End With
    End Sub
#End Region

End Class
