' Fills the certificate-form permission screen's FarPoint sheets from MySQL and edits the per-user
' form permission list. Each loader runs a query through My_SELECT and writes the returned rows
' into one sheet, and ListLoad picks the loader from the selected tab. sprList is the shared
' working list of forms: UserFormsLoad replaces its contents, FormAdd and FormBatchAdd append to
' it through InserRow, and UsersDelete reads its visible rows. Deleting permissions never removes
' ceruserauth rows; it sets cua_dc to '1' and records who did it and when. It then removes the
' user's authnew rows with gubun 'C' and logs each removal.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModComSpread

Partial Public Class FrmCerUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Copies one row of sprForms into sprList, unless the form code is blank or a visible list row
    ''' already holds the same code, compared case-insensitively.
    ''' </summary>
    Private Sub FormAdd(ByVal Row As Int32)
        Dim spr As SheetView = sprForms.ActiveSheet
        Dim Form As String
        Dim FormName As String

        ' Row is read here before the loop below reuses it as its counter.
        FormName = spr.GetText(Row, 1)
        Form = spr.GetText(Row, 2)

        If Trim(Form) = "" Then Return

        Dim sprAdd As SheetView
        Dim addRow As Int32

        sprAdd = sprList.ActiveSheet

        ' A row removed from the list but not yet saved is hidden and does not block the form.
        For Row = 0 To sprAdd.RowCount - 1
            If sprAdd.GetRowVisible(Row) AndAlso UCase(Form) = UCase(sprAdd.Cells(Row, sprAdd.Columns("서식코드").Index).Value) Then Return
        Next

        ' InserRow replaces this index with the list's row count, so the new entry always lands at
        ' the end.
        addRow = sprAdd.ActiveRowIndex
        InserRow(addRow, Form, FormName)

        sprAdd = Nothing
    End Sub

    ''' <summary>
    ''' With Gubun "0", only sprForms rows whose column 0 check box is True are added; any other
    ''' value adds every row. InserRow skips codes that are already visible in the list.
    ''' </summary>
    Private Sub FormBatchAdd(ByVal Gubun As String)
        Dim spr As SheetView
        Dim Form As String
        Dim FormName As String

        spr = sprForms.ActiveSheet

        For Row As Int32 = 0 To spr.RowCount - 1
            If Gubun = "0" Then
                If spr.Cells(Row, 0).Value = True Then
                    FormName = spr.GetText(Row, 1)
                    Form = spr.GetText(Row, 2)
                    InserRow(Row, Form, FormName)
                End If
            Else
                FormName = spr.GetText(Row, 1)
                Form = spr.GetText(Row, 2)
                InserRow(Row, Form, FormName)
            End If
        Next

        spr = Nothing
    End Sub

    ''' <summary>
    ''' Clears sprForms, then lists forms whose cf_jungji is '99991231', one row per cf_form in code
    ''' order. It puts the name in column 1 and the code in column 2, leaving column 0 for the check
    ''' box that FormBatchAdd reads. It returns False and leaves the sheet empty when nothing
    ''' matches.
    ''' </summary>
    Private Function FormsLoad() As Boolean
        Dim iR As Boolean

        Dim No As String
        Dim msg As String
        Dim dt As DataTable = Nothing
        Dim Jungji As String = ""
        Dim sprRow As Int32 = 0

        Dim Form As String
        Dim FormName As String

        Dim spr As SheetView = sprForms.ActiveSheet

        If spr.RowCount > 0 Then
            spr.RemoveRows(0, spr.RowCount)
        End If

        spr = Nothing

        Jungji = " SELECT cf_form, cf_formname FROM certificateform "
        Jungji = Jungji & " WHERE cf_jungji = '99991231' "
        Jungji = Jungji & " GROUP BY cf_form "
        Jungji = Jungji & " ORDER BY cf_form ASC "

        dt = My_SELECT(modCommon.DbConnection, Jungji, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            iR = False
            Return iR
        End If

        iR = True

        spr = sprForms.ActiveSheet
        ' The sheet is sized once to the result count so that sprRow can index rows 0 to n-1
        ' directly.
        spr.RowCount = dt.Rows.Count

        For Each r As DataRow In dt.Rows
            ' Appending "" turns a DBNull field into an empty string before Trim.
            Form = Trim(r.Item("cf_form") & "")
            FormName = Trim(r.Item("cf_formname") & "")

            spr.Cells(sprRow, 1).Value = Trim(FormName)
            spr.Cells(sprRow, 2).Value = Trim(Form)

            sprRow = sprRow + 1
        Next

        spr = Nothing
        dt = Nothing

        Return iR
    End Function

    ''' <summary>
    ''' Appends one form to sprList with all five permission boxes checked. The Row argument is
    ''' ignored on entry and overwritten below.
    ''' </summary>
    Private Sub InserRow(ByVal Row As Int32, ByVal Form As String, ByVal FormName As String)
        Dim spr As SheetView
        Dim spr2 As SheetView
        Dim j As Int32

        spr = sprList.ActiveSheet

        ' A visible row with an equal code stops the insert. Hidden rows are ignored, and the
        ' whole check is skipped while column 1 is hidden.
        For j = 0 To spr.RowCount - 1
            If spr.GetRowVisible(j) = True Then
                If spr.GetColumnVisible(1) = True Then
                    If CellX(spr, j, "서식코드").Value = Form Then
                        Return
                    End If
                End If
            End If
        Next

        ' The sheet grows by one row and the new last row becomes the target. For example, 3 rows
        ' become 4, and Row is 3.
        Row = spr.RowCount
        spr.RowCount = Row + 1

        ' If that new row already holds a code, one more row is inserted after it and used
        ' instead. From 3 rows, Row becomes 4 and the sheet ends with 5 rows.
        If String.IsNullOrWhiteSpace(CellX(spr, Row, "서식코드").Value) = False Then
            Row = Row + 1
            spr.AddRows(Row, 1)
        End If

        CellX(spr, Row, "서식명칭").Value = FormName
        CellX(spr, Row, "서식코드").Value = Form
        CellX(spr, Row, "전체").Value = True
        CellX(spr, Row, "조회").Value = True
        CellX(spr, Row, "저장").Value = True
        CellX(spr, Row, "삭제").Value = True
        CellX(spr, Row, "인쇄").Value = True

        ' Moving the active cell to the new row makes sprList's ActiveRowIndex point at it.
        spr.SetActiveCell(Row, 0)

        spr = Nothing
    End Sub

    ''' <summary>
    ''' Tab 0 loads users that have permissions, tab 1 loads active members, and tab 2 loads the
    ''' form catalogue. Any other index loads nothing, and FormsLoad's result is discarded.
    ''' </summary>
    Private Sub ListLoad()
        Select Case tabUser.SelectedTabIndex
            Case 0
                UserListLoad()
            Case 1
                UsersLoad()
            Case 2
                FormsLoad()
        End Select
    End Sub

    ''' <summary>
    ''' Appends a user to sprUserList in columns 0 to 4 unless UserSpreadExist already finds the ID.
    ''' </summary>
    Private Sub UserAdd(ByVal UsID As String, ByVal UsName As String, ByVal Usbu As String, ByVal UsSebu As String, ByVal UsJungji As String)
        If UserSpreadExist(UsID) = True Then Return

        Dim spr As SheetView
        Dim Rowcnt As Int32

        spr = sprUserList.ActiveSheet
        Rowcnt = spr.RowCount
        spr.RowCount = Rowcnt + 1

        spr.Cells(Rowcnt, 0).Value = UsID
        spr.Cells(Rowcnt, 1).Value = UsName
        spr.Cells(Rowcnt, 2).Value = Usbu
        spr.Cells(Rowcnt, 3).Value = UsSebu
        spr.Cells(Rowcnt, 4).Value = UsJungji
    End Sub

    ''' <summary>
    ''' Clears sprList, shows the user in the two text boxes, and loads that user's permission rows
    ''' that are not discontinued, ordered by form code. Each flag stored as "1" becomes the string
    ''' "True", and any other value becomes "False". It returns False when there are no rows,
    ''' leaving the list empty while the text boxes keep the user.
    ''' </summary>
    Private Function UserFormsLoad(ByVal UsID As String, ByVal UsName As String) As Boolean
        Dim iR As Boolean

        Dim Form As String
        Dim FormName As String

        Dim dt As DataTable = Nothing
        Dim Jungji As String = ""
        Dim sprRow As Int32 = 0

        Dim auth As String
        Dim read As String
        Dim write As String
        Dim deleteFlag As String
        Dim print As String
        Dim msg As String

        Dim spr As SheetView = sprList.ActiveSheet

        If spr.RowCount > 0 Then
            spr.RemoveRows(0, spr.RowCount)
        End If

        spr = Nothing

        txtUsID.Text = UsID
        txtUsName.Text = UsName

        ' SqlText escapes the ID before it is embedded in the quoted literal.
        Jungji = String.Format(" SELECT * FROM ceruserauth
                       WHERE cua_id = '{0}' 
                       AND cua_dc <> '1' 
                       ORDER BY cua_form ASC ", SqlText(UsID))

        dt = My_SELECT(modCommon.DbConnection, Jungji, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            iR = False
            Return iR
        End If

        iR = True

        spr = sprList.ActiveSheet
        spr.RowCount = dt.Rows.Count

        For Each r As DataRow In dt.Rows
            Form = Trim(r.Item("cua_form") & "")
            FormName = Trim(r.Item("cua_formname") & "")
            auth = Trim(r.Item("cua_auth") & "")
            read = Trim(r.Item("cua_read") & "")
            write = Trim(r.Item("cua_insert") & "")
            deleteFlag = Trim(r.Item("cua_delete") & "")
            print = Trim(r.Item("cua_print") & "")

            spr.Cells(sprRow, spr.Columns("서식명칭").Index).Value = Trim(FormName)
            spr.Cells(sprRow, spr.Columns("서식코드").Index).Value = Trim(Form)
            If auth = "1" Then
                spr.Cells(sprRow, spr.Columns("전체").Index).Value = "True"
            Else
                spr.Cells(sprRow, spr.Columns("전체").Index).Value = "False"
            End If
            If read = "1" Then
                spr.Cells(sprRow, spr.Columns("조회").Index).Value = "True"
            Else
                spr.Cells(sprRow, spr.Columns("조회").Index).Value = "False"
            End If
            If write = "1" Then
                spr.Cells(sprRow, spr.Columns("저장").Index).Value = "True"
            Else
                spr.Cells(sprRow, spr.Columns("저장").Index).Value = "False"
            End If
            If deleteFlag = "1" Then
                spr.Cells(sprRow, spr.Columns("삭제").Index).Value = "True"
            Else
                spr.Cells(sprRow, spr.Columns("삭제").Index).Value = "False"
            End If
            If print = "1" Then
                spr.Cells(sprRow, spr.Columns("인쇄").Index).Value = "True"
            Else
                spr.Cells(sprRow, spr.Columns("인쇄").Index).Value = "False"
            End If

            sprRow = sprRow + 1
        Next

        spr.SetActiveCell(0, spr.ColumnCount)
        spr = Nothing
        dt = Nothing

        Return iR
    End Function

    ''' <summary>
    ''' Fills sprRUser with each distinct user that has a permission row not discontinued and whose
    ''' member stop date is after today. The comparison is between yyyyMMdd strings. IDs with no
    ''' member row drop out because a NULL user_jungji fails the comparison.
    ''' </summary>
    Private Sub UserListLoad()
        Dim msg As String
        Dim dt As DataTable = Nothing
        Dim Jungji As String = ""
        Dim sprRow As Int32 = 0

        Dim UsID As String
        Dim UsName As String
        Dim UsBu As String = ""
        Dim UsSebu As String = ""
        Dim UsJungji As String = ""
        Dim UsRow As Int32 = 0

        Dim SebuName As String = ""

        sprRUser.ActiveSheet.RowCount = 0

        Jungji = String.Format(" SELECT DISTINCT cua_id FROM ceruserauth
                   LEFT JOIN member ON cua_id = user_id 
                   WHERE cua_dc <> '1' AND user_jungji > '{0}' 
                   ORDER BY cua_id ASC ", Format(Date.Now, "yyyyMMdd"))

        dt = My_SELECT(modCommon.DbConnection, Jungji, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return
        End If

        Dim spr As SheetView = sprRUser.ActiveSheet
        spr.RowCount = dt.Rows.Count

        For Each r As DataRow In dt.Rows
            UsID = Trim(r.Item("cua_id") & "")
            UsName = cerUserNameSeek(UsID, UsJungji, UsBu, UsSebu)
            ' A stop date whose first four characters compare above "3000", such as 99991231, is
            ' shown blank.
            If Strings.Left(UsJungji, 4) > "3000" Then
                UsJungji = ""
            End If
            spr.Cells(UsRow, spr.Columns("아이디").Index).Value = UsID
            spr.Cells(UsRow, spr.Columns("사용자명").Index).Value = UsName

            ' The department shows its code and the name that ktSeek returns for "18" plus the
            ' code. For example, code 05 looks up 1805.
            spr.Cells(UsRow, spr.Columns("부서").Index).Value = UsBu & " " & ktSeek("18" & UsBu)
            SebuName = SebuCodeNameSeek(UsBu, UsSebu)

            ' When SebuCodeNameSeek finds no name, the cell is left empty instead of showing a
            ' bare code.
            If SebuName = "" Then
                spr.Cells(UsRow, spr.Columns("세부부서").Index).Value = ""
            Else
                spr.Cells(UsRow, spr.Columns("세부부서").Index).Value = UsSebu & " " & SebuName
            End If

            spr.Cells(UsRow, spr.Columns("중지일자").Index).Value = UsJungji

            UsRow = UsRow + 1
        Next

        spr = Nothing
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Empties both text boxes and the four sheets. When tab 0 is already selected it reloads that
    ''' list directly; otherwise it only switches the selection to tab 0.
    ''' </summary>
    Private Sub UsersClear()
        txtUsID.Text = ""
        txtUsName.Text = ""

        sprRUser.ActiveSheet.RowCount = 0
        sprSUser.ActiveSheet.RowCount = 0
        sprUserList.ActiveSheet.RowCount = 0
        sprList.ActiveSheet.RowCount = 0

        If tabUser.SelectedTabIndex = 0 Then
            UserListLoad()
            Return
        End If

        tabUser.SelectedTabIndex = 0
    End Sub

    ''' <summary>
    ''' Discontinues form permissions after a Yes/No confirmation, and does nothing when sprList has
    ''' no rows. In batch mode it takes every non-blank ID in sprUserList and every visible,
    ''' non-blank form code in sprList. It discontinues each ID and form pair, then removes each
    ''' user's authnew entries. Otherwise it discontinues all forms of the user shown in txtUsID
    ''' through Delete.
    ''' </summary>
    Private Sub UsersDelete(Optional ByVal Batch As Boolean = False)
        Dim dt As DataTable = Nothing

        Dim user As String
        Dim ID As String
        Dim Name As String

        Dim Form As String
        Dim FormName As String

        Dim spr As SheetView

        Dim SQL As String

        Dim User_new_List As List(Of UserAuthModel) = New List(Of UserAuthModel)()

        If sprList.ActiveSheet.RowCount = 0 Then
            Msg("추가된 서식이 없습니다.!!!")
            Exit Sub
        End If

        If Batch = True Then
            Dim idList As List(Of String) = New List(Of String)
            Dim FormList As List(Of String) = New List(Of String)
            Dim FormNameList As List(Of String) = New List(Of String)


            spr = sprUserList.ActiveSheet
            ' Scanning stops at the last row holding data, so trailing empty rows are not read.
            Dim lastRow As Int32 = spr.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            For i As Int32 = 0 To lastRow
                ID = Trim(spr.Cells(i, spr.Columns("아이디").Index).Value)
                If ID = "" Then
                    Continue For
                End If
                idList.Add(ID)
            Next

            spr = Nothing

            If idList.Count = 0 Then
                Msg("사용자가 등록되지 않았습니다.")
                Exit Sub
            End If

            spr = sprList.ActiveSheet
            Dim lastRow2 As Int32 = spr.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            For i As Int32 = 0 To lastRow2
                ' Hidden rows are forms removed from the list, so they are not deleted.
                If spr.Rows(i).Visible = False Then
                    Continue For
                End If

                Form = Trim(spr.Cells(i, spr.Columns("서식코드").Index).Value)

                If Form = "" Then
                    Continue For
                End If

                ' The padded, backquoted name is only used for the confirmation message.
                FormName = "   `" & Trim(spr.Cells(i, spr.Columns("서식명칭").Index).Value) & "`"
                FormList.Add(Form)
                FormNameList.Add(FormName)
            Next

            spr = Nothing

            If FormList.Count = 0 Then
                Msg("서식이 등록되지 않았습니다.")
                Exit Sub
            End If

            ' Answering No leaves the database unchanged.
            If (Msg("선택된 서식들의 권한을 삭제하겠습니까?" & vbCrLf & vbCrLf _
                    & "삭제할 서식리스트: " & vbCrLf _
                    & Join(FormNameList.ToArray, vbCrLf), MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes) Then

                SQL = " UPDATE ceruserauth SET "
                SQL = SQL & " cua_dc = '1' , "
                SQL = SQL & " cua_dcuser = '" & SqlText(CerUserRecord.ID) & "' , "
                SQL = SQL & " cua_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
                ' Each value is escaped and the values are joined with "', '" inside the outer
                ' quotes. For example, IDs A and B give IN ('A', 'B').
                SQL = SQL & " WHERE cua_id IN ('" & Join(idList.Select(Function(v) SqlText(v)).ToArray, "', '") & "') "
                SQL = SQL & " AND cua_form IN ('" & Join(FormList.Select(Function(v) SqlText(v)).ToArray, "', '") & "') "

                My_EXECUTE(DbConnection, SQL, WSREC.DBDir)

                For i As Int32 = 0 To idList.Count - 1
                    ' The authnew cleanup takes each user's entries from GetauthNewDeleteList, not
                    ' from the selected forms.
                    User_new_List = cls제증명.GetauthNewDeleteList(idList(i), "C")

                    For Each item As UserAuthModel In User_new_List
                        Dim sql2 As String = $"DELETE FROM authnew 
          WHERE auth_index = '1' 
          AND auth_user = '{SqlText(idList(i))}'
          AND auth_procode = '{SqlText(item.ProCode)}'
          AND auth_gubun = 'C'"

                        My_EXECUTE(DbConnection, sql2, WSREC.DBDir)

                        ' Each removed authnew entry is logged with action "D".
                        cls제증명.authLogTableInsert(item, "D", "", "C")
                    Next

                Next

                Return
            End If
        Else
            ID = Trim(txtUsID.Text)

            If Trim(ID) = "" Then
                Msg("사용자를 선택하세요.!!!")
                Exit Sub
            End If

            Name = Trim(txtUsName.Text)

            If (Msg(ID & "(" & Name & ")의 서식을 삭제하시겠습니까?", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes) Then
                Delete(ID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Marks every ceruserauth row of the user as discontinued, stamped with the current user and a
    ''' yyyyMMddHHmmss time. It then deletes and logs the user's authnew entries for gubun 'C'.
    ''' </summary>
    Private Sub Delete(ByVal usID As String)
        Dim SQL As String
        Dim User_new_List As List(Of UserAuthModel)

        SQL = String.Format(" UPDATE ceruserauth SET 
    cua_dc = '1' , 
    cua_dcuser = '{0}' , 
    cua_dcdate = DATE_FORMAT(Now(),'%Y%m%d%H%i%s') 
    WHERE cua_id = '{1}' ", SqlText(CerUserRecord.ID), SqlText(usID))

        My_EXECUTE(DbConnection, SQL, WSREC.DBDir)

        User_new_List = cls제증명.GetauthNewDeleteList(usID, "C")

        For Each item As UserAuthModel In User_new_List
            SQL = $"DELETE FROM authnew 
      WHERE auth_index = '1' 
      AND auth_user = '{SqlText(usID)}'
      AND auth_procode = '{SqlText(item.ProCode)}'
      AND auth_gubun = 'C'"

            My_EXECUTE(DbConnection, SQL, WSREC.DBDir)

            cls제증명.authLogTableInsert(item, "D", "", "C")
        Next


    End Sub

    ''' <summary>
    ''' Fills sprSUser with members whose stop date is after today, and keeps each memberRecord in
    ''' the Tag of that row's column 0. When the active sheet is named "부서별", rows are ordered by
    ''' department and a spanning header row starts each department. Members who already have
    ''' certificate forms are coloured blue.
    ''' </summary>
    Private Sub UsersLoad()
        Dim dt As DataTable = Nothing
        Dim Jungji As String = ""
        Dim JDate As String = Format(Date.Now, "yyyyMMdd")
        Dim bu As String = ""
        Dim buname As String = ""
        ' The sheet name alone decides between grouped and plain layout, including the ORDER BY
        ' used.
        Dim bugroup As Boolean = IIf(sprSUser.ActiveSheet.SheetName = "부서별", True, False)
        Dim jinchal As String = ""
        Dim jungjidate As String = ""

        Dim memberRecord As memberRecord

        sprSUser.ActiveSheet.RowCount = 0

        Jungji = " SELECT * FROM member "
        Jungji = Jungji & " WHERE user_jungji > '" & JDate & "' "

        If bugroup = True Then
            Jungji = Jungji & " ORDER BY user_bu, user_id ASC "
        Else
            Jungji = Jungji & " ORDER BY user_id ASC "
        End If

        dt = My_SELECT(modCommon.DbConnection, Jungji, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return
        End If

        Dim spr As SheetView = sprSUser.ActiveSheet
        ' sprRow starts at -1 because each branch increments it before writing.
        Dim sprRow As Int32 = -1

        Dim ss = Sub(row As Int32, col As Int32, value As String)
                     spr.Cells(row, col).Value = value
                 End Sub

        spr.RowCount = dt.Rows.Count

        For Each r As DataRow In dt.Rows
            memberRecord = New memberRecord
            memberRecord.ID = Trim(r.Item("user_id") & "")
            memberRecord.Name = Trim(r.Item("user_name") & "")
            memberRecord.Bu = Trim(r.Item("user_bu") & "")
            memberRecord.Buname = ktSeek("18" & memberRecord.Bu)
            memberRecord.Jinchal = Trim(r.Item("user_jinchal") & "")
            memberRecord.Jungji = Trim(r.Item("user_jungji") & "")

            If Strings.Left(memberRecord.Jungji, 4) > "3000" Then
                memberRecord.Jungji = ""
            End If

            If bugroup = True Then
                ' buname holds the previous department code, so the first member always gets a
                ' header. For departments 01, 01, 02 the rows are header, member, member, header,
                ' member: 5 rows for 3 members.
                If buname <> memberRecord.Bu Then
                    sprRow = sprRow + 1
                    ' Header rows can push the row count past the result count, so the sheet grows
                    ' in steps of 100.
                    If sprRow >= spr.RowCount Then spr.RowCount += 100
                    ss(sprRow, spr.Columns("C").Index, memberRecord.Buname)
                    ' The header spans one row across ColumnCount columns, starting at column "C".
                    spr.AddSpanCell(sprRow, spr.Columns("C").Index, 1, spr.ColumnCount)
                End If
                sprRow = sprRow + 1
                If sprRow >= spr.RowCount Then spr.RowCount += 100
                ss(sprRow, spr.Columns("아이디").Index, memberRecord.ID)
                buname = memberRecord.Bu
            Else
                sprRow = sprRow + 1
                If sprRow >= spr.RowCount Then spr.RowCount += 100
                spr.Cells(sprRow, spr.Columns("아이디").Index).Value = memberRecord.ID
                spr.Cells(sprRow, spr.Columns("부서").Index).Value = memberRecord.Bu & " " & memberRecord.Buname
            End If

            spr.Cells(sprRow, 0).Tag = memberRecord

            spr.Cells(sprRow, spr.Columns("사용자명").Index).Value = memberRecord.Name
            jinchal = SebuCodeNameSeek(memberRecord.Bu, memberRecord.Jinchal)

            If jinchal = "" Then
                spr.Cells(sprRow, spr.Columns("세부부서").Index).Value = ""
            Else
                spr.Cells(sprRow, spr.Columns("세부부서").Index).Value = memberRecord.Jinchal & " " & jinchal
            End If

            spr.Cells(sprRow, spr.Columns("중지일자").Index).Value = memberRecord.Jungji

            If CerUserFormsExist(memberRecord.ID) = True Then
                spr.Cells(sprRow, 0, sprRow, spr.ColumnCount - 1).ForeColor = Color.Blue
            End If
        Next

        ' Trims the spare rows added in steps of 100 down to the last row holding data.
        spr.RowCount = spr.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Compares column 0 of sprUserList with the ID case-insensitively.
    ''' </summary>
    Private Function UserSpreadExist(ByVal UsID As String) As Boolean
        Dim spr As SheetView = sprUserList.ActiveSheet

        For i As Int32 = 0 To spr.RowCount - 1
            If UCase(spr.Cells(i, 0).Value) = UCase(UsID) Then
                Return True
            End If
        Next

        spr = Nothing
        Return False
    End Function

    ''' <summary>
    ''' Turns Nothing into "" and escapes the value with MySqlHelper.EscapeString for use inside
    ''' single-quoted SQL literals.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

End Class
