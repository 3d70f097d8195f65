' Loads the user-permission form and saves per-form permission flags from the spread grid into the
' ceruserauth table. On load, the form is centred on the first screen and both tab strips are
' reset. If the user is neither of the two built-in IDs and AdminCheck does not return "9", a
' close is queued. The list is then filled and FormLoadChk is set. ChartFormAdd walks the visible
' grid rows, turns each checkbox cell into a "1" or "0" flag, and inserts or updates that user's
' row. It then writes the auth table and its log through cls제증명.
Option Strict Off
Option Explicit On
Imports pelnodexModCommon
Imports pelnodexModComSpread
Imports MySql.Data.MySqlClient

Partial Public Class FrmCerUsersForm
    Inherits DevComponents.DotNetBar.OfficeForm

#Disable Warning IDE1006 ' 명명 스타일
#Enable Warning IDE1006 ' 명명 스타일

    ''' <summary>
    ''' Disposing here also runs when the close queued from Load takes effect.
    ''' </summary>
    Private Sub FrmCerUsersForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FrmCerUsersForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Leftover working-area space is halved to centre the form; a working height of 1040 and a
        ' form height of 600 give Top 220.
        Me.Top = (System.Windows.Forms.Screen.AllScreens(0).WorkingArea.Height - Me.Height) / 2
        Me.Left = (System.Windows.Forms.Screen.AllScreens(0).WorkingArea.Width - Me.Width) / 2

        modComSpread.SpreadSetCursor(Me)
        tabUser.SelectedTabIndex = 0
        tabList.SelectedTabIndex = 0

        ' UCase makes the comparison with both built-in IDs case-insensitive.
        If Not (UCase(CerUserRecord.ID) = "ADMINISTRATOR" Or UCase(CerUserRecord.ID) = "@SUPER") Then
            If AdminCheck() <> "9" Then
                Msg("관리자만 등록 할 수 있습니다.!!! 관리자에게 문의하세요.", MessageBoxButtons.OK, 1, "")
                ' BeginInvoke queues Close until the Load handler has returned, so ListLoad and
                ' FormLoadChk below still run for a refused user.
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            End If
        End If

        Call ListLoad()

        FormLoadChk = True
    End Sub

    '현재 선택된 사원의 사용 권한을 설정한다.

    Private Sub ChartFormAdd(ByVal UsId As String, ByVal UsName As String)
        ' Permissions are kept per form, one row per user and form code.
        Dim tmpUser As New UserAuthModel
        Dim MaxSeq As Integer
        Dim tmpform As String
        Dim tmpFormname As String
        Dim tmpAuthAll As String
        Dim tmpRead As String
        Dim tmpInsert As String
        Dim tmpDelete As String
        Dim tmpPrint As String
        Dim tStrSQL As String = ""
        Dim i As Integer = 0
#Region "" ' 코드 설명 및 사양 (펼치거나 숨기려면 클릭하거나 누르십시오)
        ''권한은 폼단위로 권한을 설정한다
#End Region
        ' MaxSeq starts at the user's current highest sequence and is raised before each insert,
        ' so a maximum of 5 gives two new forms sequences 6 and 7.
        MaxSeq = MaxSeqSeek(UsId)

        With sprList.ActiveSheet
            For i = 0 To .RowCount - 1
                ' Hidden grid rows are left untouched in the database.
                If .Rows(i).Visible = True Then
                    tmpFormname = Trim(.GetText(i, .Columns("서식명칭").Index))
                    tmpform = Trim(.GetText(i, .Columns("서식코드").Index))

                    ' Rows without a form code are skipped entirely.
                    If Trim(tmpform) <> "" Then
                        ' CBool of an empty cell value gives False, so an unset checkbox is stored
                        ' as "0".
                        Dim toFlag = Function(ByVal bool As Boolean) If(bool, "1", "0")
                        tmpAuthAll = toFlag(CBool(.Cells(i, .Columns("전체").Index).Value))
                        tmpRead = toFlag(CBool(.Cells(i, .Columns("조회").Index).Value))
                        tmpInsert = toFlag(CBool(.Cells(i, .Columns("저장").Index).Value))
                        tmpDelete = toFlag(CBool(.Cells(i, .Columns("삭제").Index).Value))
                        tmpPrint = toFlag(CBool(.Cells(i, .Columns("인쇄").Index).Value))

                        ' The row's model is read before the write, so it carries the values
                        ' passed to authTableInsert and the log.
                        tmpUser = spreadToType(UsId, i, MaxSeq)

                        ' Whether a row already exists for this user and form decides between
                        ' inserting and updating.
                        If Not UserFormExist(UsId, tmpform) Then
                            MaxSeq = MaxSeq + 1
                            ' New rows get '0' for cua_certyn and cua_dc and the current user as
                            ' creator. They are stamped with a yyyyMMddHHmmss string from now(),
                            ' with NULL in the three sign columns.
                            tStrSQL = "REPLACE INTO ceruserauth "
                            tStrSQL += " ( cua_form, cua_formname, cua_id, cua_seq, cua_auth, cua_read, cua_insert, cua_delete, cua_print, cua_certyn, cua_dc, "
                            tStrSQL += " cua_inuser, cua_upuser, cua_dcuser, cua_indate, cua_update, cua_dcdate, cua_insign, cua_upsign, cua_dcsign, cua_incert, "
                            tStrSQL += " cua_upcert, cua_dccert, cua_etc1, cua_etc2, cua_etc3, cua_etc4, cua_etc5 ) "
                            tStrSQL += " VALUES ( "
                            ' Text values go through MySqlHelper.EscapeString, and a Nothing ID
                            ' becomes an empty string.
                            tStrSQL = tStrSQL & " '" & MySqlHelper.EscapeString(tmpform) & "' , '" & MySqlHelper.EscapeString(tmpFormname) & "' , '" & MySqlHelper.EscapeString(If(UsId, "")) & "' , " & MaxSeq &
                                      " ,  '" & tmpAuthAll & "', '" & tmpRead & "' , '" & tmpInsert & "' , '" & tmpDelete & "' , '" & tmpPrint & "' , '0' , '0' , "
                            tStrSQL = tStrSQL & " '" & MySqlHelper.EscapeString(If(CerUserRecord.ID, "")) & "'  , '' , '' , DATE_FORMAT(now(),'%Y%m%d%H%i%s') , '' , '' , NULL , NULL , NULL , '' , "
                            tStrSQL += " '' , '' , '' , '' , '' , '' , '' ) "
                            My_EXECUTE(DbConnection, tStrSQL, WSREC.DBDir)
                            cls제증명.authTableInsert(tmpUser, "C")
                            cls제증명.authLogTableInsert(tmpUser, "A", "", "C")
                        Else
                            ' Only the five flags, the updating user and the update stamp change;
                            ' the row is matched on user ID and form code.
                            tStrSQL = " UPDATE ceruserauth SET "
                            tStrSQL = tStrSQL & " cua_auth = '" & tmpAuthAll & "' , "
                            tStrSQL = tStrSQL & " cua_read = '" & tmpRead & "' , "
                            tStrSQL = tStrSQL & " cua_insert = '" & tmpInsert & "' , "
                            tStrSQL = tStrSQL & " cua_delete = '" & tmpDelete & "' , "
                            tStrSQL = tStrSQL & " cua_print = '" & tmpPrint & "' , "
                            tStrSQL = tStrSQL & " cua_upuser = '" & MySqlHelper.EscapeString(If(CerUserRecord.ID, "")) & "' , "
                            tStrSQL += " cua_update =  DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
                            tStrSQL = tStrSQL & " WHERE cua_id = '" & MySqlHelper.EscapeString(If(UsId, "")) & "' "
                            tStrSQL = tStrSQL & " AND cua_form = '" & MySqlHelper.EscapeString(tmpform) & "' "
                            My_EXECUTE(DbConnection, tStrSQL, WSREC.DBDir)

                            Dim authExist As Boolean = userAuthExist(UsId, tmpUser.ProCode, tmpUser.oldAuth)
                            ' The auth table is written only when the program permission is
                            ' checked or one already exists. The log action is "A" when the
                            ' trimmed old and new permissions match, and "U" otherwise.
                            If progAuthChecked(tmpUser.proAuth) OrElse authExist Then
                                cls제증명.authTableInsert(tmpUser, "C")
                                If Trim(tmpUser.oldAuth) = Trim(tmpUser.newAuth) Then
                                    cls제증명.authLogTableInsert(tmpUser, "A", "", "C")
                                Else
                                    cls제증명.authLogTableInsert(tmpUser, "U", "", "C")
                                End If
                            End If
                        End If
                    End If
                End If
            Next
        End With

    End Sub
End Class
