Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModComSpread
Imports pelnodexModCommon.clsDirectory
Imports pelnodexModCommon
Imports GrapeCity.Win.PluginInputMan
Partial Public Class Frm제증명
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub SkcodeInputFormLoad(ByVal AttrCode As String)

        Dim k_r, k_c As Integer
        Dim n_r, n_C As Integer
        With sprForm.Sheets(0)
            If AttrCode = "ta상병코드" Or AttrCode = "ta상병명칭" Then    '상병코드,상병명칭입력 타겟필드일경우

                Dim m_SkList As New List(Of String)
                Dim SkName As String = ""
                Dim Bgb As Boolean
                ' While the text area is open its text is newer than the cell under it, so the
                ' clicked field is read from the box and the other field is read from its cell.
                If TxtTextArea.Visible Then  '텍스트 박스가 Visible=True 상태의 경우
                    If AttrCode = "ta상병코드" And TxtTextArea.Text <> "" Then     '상병코드 클릭시 텍스트박스 내용이 있는경우
                        ' Codes are kept one per line, so a cell holding "A01<CRLF>B02" passes two
                        ' entries to the dialog. The box is only split when it is non-empty.
                        Dim SkArr = Split(TxtTextArea.Text.Replace(vbCrLf, vbLf), vbLf)   ' Enter in the box gives a bare LF under Mono: each line is one code
                        For Each sk In SkArr
                            m_SkList.Add(sk)
                        Next
                        Bgb = FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", k_r, k_c, "", False, "")
                        If Bgb Then
                            If .Cells(k_r, k_c).Value <> "" Then
                                SkName = .Cells(k_r, k_c).Value
                            End If
                        End If
                    ElseIf AttrCode = "ta상병명칭" And TxtTextArea.Text <> "" Then  '상병명칭 클릭시 텍스트박스 내용이 있는경우
                        SkName = TxtTextArea.Text
                        Bgb = FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드", "", n_r, n_C, "", False, "")
                        If Bgb Then
                            If .Cells(n_r, n_C).Value <> "" Then
                                Dim SkArr = Split(.Cells(n_r, n_C).Value, vbCrLf)
                                For Each sk In SkArr
                                    m_SkList.Add(sk)
                                Next
                            End If
                        End If
                    End If

                ElseIf Not TxtTextArea.Visible Then  '텍스트 박스가 Visible=False 상태의 경우
                    Bgb = FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병코드", "", n_r, n_C, "", False, "")
                    If Bgb Then
                        If .Cells(n_r, n_C).Value <> "" Then
                            Dim SkArr = Split(.Cells(n_r, n_C).Value, vbCrLf)
                            For Each sk In SkArr
                                m_SkList.Add(sk)
                            Next
                        End If
                    End If
                    Bgb = FormAttrSeek(CertAttrRecord.Form, CertAttrRecord.Version, "ta상병명칭", "", k_r, k_c, "", False, "")
                    If Bgb Then
                        If .Cells(k_r, k_c).Value <> "" Then
                            SkName = .Cells(k_r, k_c).Value
                        End If
                    End If
                End If

                Dim FrmSkInput As New frmSKcodeInput(Me, IsEngForm, m_SkList, SkName)
                ' The dialog's list is loaded for the issue date, formatted as yyyyMMdd, for
                ' example 20240105.
                FrmSkInput.UserSkSearch.ListLoad(Format(dtpBalhang.Value, "yyyyMMdd"), Hanbang, 0)
                FrmSkInput.ShowDialog()
            End If
        End With

    End Sub

    '입력필드의 좌상단좌표와 입력셀의 width, height 를 구하고 입력필드의 rightFloat와 bottomFloat를 입력셀의 높이와 넓이로 설정하는 함수 
    Private Sub LocationOfTextInCell(ByVal Spread As FarPoint.Win.Spread.FpSpread, ByVal Txt As TextBox, ByVal eRow As Integer, ByVal eCol As Integer)
        Dim nTop As Integer
        Dim nLeft As Integer
        Dim RowHeaderWidth As Integer
        Dim ColHeaderHeight As Integer
        Dim nTextBoxTop As Integer
        Dim nTextBoxLeft As Integer
        Dim CWidth As Integer
        Dim Cheight As Integer

        With Spread.Sheets(0)  'Active sheet
            ' The offset counts only from the first row in view (NewTop) and skips hidden rows.
            ' With NewTop=3, eRow=5 and visible rows 3 and 4 of height 20 and 25, nTop is 45.
            For RowIdx = TxtCellRecord.NewTop To eRow - 1
                If .Rows(RowIdx).Visible = True Then
                    nTop += .Rows(RowIdx).Height
                End If
            Next
            For ColId = TxtCellRecord.NewLeft To eCol - 1
                If .Columns(ColId).Visible = True Then
                    nLeft += .Columns(ColId).Width
                End If
            Next

            If .RowHeader.Visible = True Then
                For Each ct As FarPoint.Win.Spread.Column In .RowHeader.Columns
                    RowHeaderWidth += ct.Width
                Next
            End If

            If .ColumnHeader.Visible = True Then
                For Each rw As FarPoint.Win.Spread.Row In .ColumnHeader.Rows
                    ColHeaderHeight += rw.Height
                Next
            End If

            ' Row header width and column header height are added because cell offsets start after
            ' the headers.
            nTextBoxLeft = Spread.Left + nLeft + RowHeaderWidth + 1  'textbox left margin 
            nTextBoxTop = Spread.Top + nTop + ColHeaderHeight + 1
            .SetActiveCell(eRow, eCol)

            '입력 셀영역 체크용 row, col 변수에 클릭한 row, col 값을 대입
            TxtCellRecord.TxtCellRow = eRow
            TxtCellRecord.TxtCellCol = eCol


            ' The size includes merged cells, so the box covers the whole span and not just its
            ' first cell.
            GetCellWidthHeight(sprForm, eRow, eCol, CWidth, Cheight)
            Txt.SuspendLayout()
            Txt.Location = New Drawing.Point(nTextBoxLeft, nTextBoxTop)
            Txt.Font = .Cells(eRow, eCol).Font

            Txt.Text = .Cells(eRow, eCol).Value
            Txt.SelectionStart = Txt.Text.Length    '입력셀 입력값이 있는 상테에서 textarea를 보일때는 texting에서 입력한 문자열의
            Txt.Width = CWidth
            Txt.Height = Cheight

            ' Disease code fields switch the IME to alphanumeric so codes are typed in Latin
            ' letters.
            If Txt.Tag.contains("ta상병코드") Then
                Txt.ImeMode = System.Windows.Forms.ImeMode.Alpha
            End If

            ' The box is shown and focused only after its text is set, and the caret is put at the
            ' end so typing appends to the existing value.
            Txt.Visible = True
            Txt.Focus()                                                            'string과 같은 값입력설정을 하면 텍스트박스가 visible상태가 변하면서
            Txt.ResumeLayout()                           '상태변경하기 전에 입력한 키무자열에 취소선이 생길수있다. 따라서 취소선을 제거하려면 다시한번
        End With
    End Sub

    ''' <summary>
    ''' In the span branches CWidth and CHeight are added to with +=, so callers must pass zero. A
    ''' 3-row span of heights 20, 20 and 25 gives 65.
    ''' </summary>
    Private Sub GetCellWidthHeight(ByVal Spr As FarPoint.Win.Spread.FpSpread, ByVal eRow As Integer, ByVal eCol As Integer, ByRef CWidth As Integer, ByRef CHeight As Integer)

        Dim RowSpan As Integer
        Dim ColSpan As Integer

        With Spr.Sheets(0)

            RowSpan = .Cells(eRow, eCol).RowSpan   '선택한 cell의 rowspan 구하기
            ColSpan = .Cells(eRow, eCol).ColumnSpan   '선택한 cell의 columnspan 구하기

            If RowSpan > 1 Then       'rowspan 이 1보가 큰경우, 선택한 셀의 경우 rowspan의 수만큼 다음 cell에 대한 height을 더해주어
                For i As Integer = 0 To RowSpan - 1               '선택한 cell에 대한 height 구한다.
                    CHeight += .Rows(eRow + i).Height
                Next
            Else
                CHeight = .Rows(eRow).Height   'rowspan 이 1인경우, 선택한 셀의 높이 == 선택한 cell에 대한 height
            End If

            If ColSpan > 1 Then       'ColSpan 이 1보가 큰경우, 선택한 셀의 경우 ColSpan의 수만큼 다음 cell에 대한 width를 더해주어
                For i As Integer = 0 To ColSpan - 1
                    CWidth += .Columns(eCol + i).Width
                Next
            Else
                CWidth = .Columns(eCol).Width
            End If
        End With
    End Sub

    Private Sub TextInCell()
        ' Hiding a focused box raises Leave. This flag stops TxtTextArea_Leave from calling
        ' TextInCell again while this call is still committing.
        TxtTextAreaVisible = True

        sprForm.SuspendLayout()
        TxtTextArea.SuspendLayout()

        '텍스트박스를 셋팅한다음 다음줄로 커서를 이동시키면 텍스트박스가 내용과 함께 셀에 입력되고 visible=false로 변경
        With sprForm.Sheets(0)
            TxtTextArea.SelectionLength = 0   ' Mono's TextBox throws when its text is replaced while a selection covers scrolled text
            If TxtTextArea.Text <> "" Then
                '셀에 개행문자 포함 텍스트 입력하려면 .Multiline =True 속성 주어야한다.
                Static _textBoxCellType As New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType With {.Multiline = True}
                .Cells(TxtCellRecord.TxtCellRow, TxtCellRecord.TxtCellCol).CellType = _textBoxCellType
                '        tooltip에 입력셀에 대할 도움말을 뿌려주고자 할때는  Text_return 을 ture로 설정하여
                'txt.text를 담고있던 tooltipText를 .Text에 대입한다.
                Text_Return(TxtTextArea)
                .Cells(TxtCellRecord.TxtCellRow, TxtCellRecord.TxtCellCol).Value = TxtTextArea.Text.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)   ' Enter gives a bare LF under Mono: the cell gets CR LF as on Windows
            ElseIf TxtTextArea.Visible Then
                ' An empty box clears the cell, so deleting all the text also erases the stored
                ' value.
                .Cells(TxtCellRecord.TxtCellRow, TxtCellRecord.TxtCellCol).Value = ""   '텍스트박스가 visible = False  상태로 변경되면서 마지막으로 입력된 셀위치를 기억
            End If   '그위치에 텍스트박스내용이 입력된다.
            TxtTextArea.Text = ""
            TxtTextArea.Visible = False
            ' The target cell is reset to 0,0 after each commit, so a later commit with no new
            ' positioning writes to the top-left cell.
            TxtCellRecord.TxtCellRow = 0
            TxtCellRecord.TxtCellCol = 0

        End With

        sprForm.ResumeLayout()
        TxtTextArea.ResumeLayout()
        TxtTextAreaVisible = False
    End Sub
    '해더가 있는 시트에서 vbscroll이 위로 끝까지 올라가서 top=0 이면 해더가 눈에 보이지않고 스크롤바가 위로 더이상 올라가지않는다.
    '따라서 GetViewportTopRow(0) 의 경우 해더가 보이지않은 가장 위쪽  데이터 row 가 리턴. 스크롤바가 더이상 위로 올라갈수없으면
    'GetViewportTopRow(0)=-1. 따라서 GetViewportTopRow(0) <> -1 인경우 상태변화. --->텍스트박스 visible 상태설정(셀의위치)
    Private Sub sprForm_TopChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.TopChangeEventArgs) Handles sprForm.TopChange
        If FormLoad = True AndAlso sprForm.GetViewportTopRow(0) <> -1 Then
            ' NewTop is stored before the commit so the next LocationOfTextInCell measures from
            ' the new first visible row.
            TxtCellRecord.NewTop = e.NewTop
            TextInCell()
        End If
    End Sub
    ' 해더가 있는 시트에서 hbscroll이 왼쪽으로 이동하면 텍스트박스 내용을 셀에 입력한다.
    'GetViewportTopRow(0) <> -1 인경우 상태변화. --->텍스트박스 visible 상태설정(셀의위치)
    Private Sub sprForm_LeftChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeftChangeEventArgs) Handles sprForm.LeftChange
        If FormLoad = True AndAlso sprForm.GetViewportTopRow(0) <> -1 Then
            TxtCellRecord.NewLeft = e.NewLeft
            TextInCell()
        End If
    End Sub
    Private Sub TxtTextArea_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTextArea.Leave
        ' This runs only after load and only when no commit is already in progress, which keeps a
        ' commit from writing twice.
        If FormLoad = True AndAlso sprForm.GetViewportTopRow(0) <> -1 AndAlso Not TxtTextAreaVisible Then
            TextInCell()
        End If
    End Sub

    Private Sub TxtTextArea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtTextArea.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            TxtTextArea.Focus()
            TxtTextArea.SelectAll()
        ElseIf e.Control And e.KeyCode = Keys.F Then

            ' On these form codes Ctrl+F does nothing and the key is not marked as handled.
            If CertAttrRecord.Form = "0104" Or CertAttrRecord.Form = "0106" Or CertAttrRecord.Form = "0108" Or CertAttrRecord.Form = "0114" Or CertAttrRecord.Form = "0502" Or CertAttrRecord.Form = "0915" Or CertAttrRecord.Form = "0916" Then
                Exit Sub
            End If

            With sprForm.Sheets(0)
                Dim AttrCode As String = .Cells(.ActiveRowIndex, .ActiveColumnIndex).Tag      '현재 Ativecell(클릭된 셀)의 서식code
                SkcodeInputFormLoad(AttrCode)
                e.Handled = True
            End With
        ElseIf e.KeyCode = ccHotkey Then
            With sprForm.Sheets(0)
                SkCodeHotKeyInput(sprForm, .ActiveRowIndex, .ActiveColumnIndex)
            End With
        End If
    End Sub

    'tab키가 esc있는 상태에서 입력셀로 포커스가 이동하면 입력셀의 첫번째 필드로 포커스가 간다.
    '이때 tab키로 포커스 이동시 입력셀의 다순차에 입력셀이 있으면 다음번 입력셀로 포커스가 이동해야한다.
    '따라서 입력셀 첫번째 필드의 tabindex =1,  입력셀다음 입력셀은 tabindex =0 설정하여
    '입력셀의 첫번째 텍스트박스로 포커스가 옮겨질때 텍스트박스는 tabindex = 1이기때문에 포커스가
    '이동하지않아야하나 입력셀 다음에 입력셀이 있으면 다음번 입력셀의 포커스는 tabindex=0이기 때문에 다음번
    '입력셀로 포커스 이동. 다만, 없다면 esc있는상태에서 포커스가 입력셀로 이동한경우 포커스가 입력셀의 첫번째필드로 이동
    Private Sub TxtTextArea_PreviewKeyDown(ByVal sender As Object, ByVal e As PreviewKeyDownEventArgs) Handles TxtTextArea.PreviewKeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Tab Then
            ' Moving focus to the sheet makes the box raise Leave, which commits the text. Tab
            ' therefore saves the cell before focus moves on.
            e.IsInputKey = True
            sprForm.Focus()
        End If
    End Sub
    Private Sub TxtTextArea_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxtTextArea.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then   '마우스 우측버튼클릭이면 텍스트박스의 contextmenu 설정
            CertAttrRecord.AttrCode = TxtTextArea.Tag
            ' Fields whose data type is below 10 or equal to 13 get no custom right-click
            ' handling, and their shortcut setting stays as it was.
            If DtypeSeek(CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord.AttrCode, "") < 10 Or DtypeSeek(CertAttrRecord.Form, CertAttrRecord.Version, CertAttrRecord.AttrCode, "") = 13 Then

            Else
                If CertAttrRecord.AttrCode = "ta상병코드" Or CertAttrRecord.AttrCode = "tx상병" Or CertAttrRecord.AttrCode = "ta상병코드1" Or CertAttrRecord.AttrCode = "ta상병코드2" Or CertAttrRecord.AttrCode = "ta상병코드3" Or CertAttrRecord.AttrCode = "ta상병코드4" Or CertAttrRecord.AttrCode = "ta상병코드5" Or CertAttrRecord.AttrCode = "ta상병코드6" Or CertAttrRecord.AttrCode = "ta상병코드7" Or CertAttrRecord.AttrCode = "ta상병코드8" Or CertAttrRecord.AttrCode = "ta상병코드9" Or CertAttrRecord.AttrCode = "ta상병코드10" Then
                    ' The text is committed before the picker opens, so the picker works with the
                    ' value now stored in the cell.
                    TextInCell()
                    Dim FrmSK As New FrmSkcode(Me, IsEngForm)
                    Dim P As Point = System.Windows.Forms.Cursor.Position
                    FrmSK.Location = New Point(P.X - 20, P.Y - 63)
                    FrmSK.Show()
                End If
                ' Turning shortcuts off also hides the TextBox's built-in context menu on
                ' right-click. Any other mouse button turns them back on.
                TxtTextArea.ShortcutsEnabled = False
            End If
        Else
            TxtTextArea.ShortcutsEnabled = True
        End If
    End Sub
    Private Sub TongSeekBtnEnabled()
        If Trim(CertAttrRecord.Form) = "0302" Or Trim(CertAttrRecord.Form) = "0303" Then
            sBtnTongSeek.Enabled = True
        Else
            sBtnTongSeek.Enabled = False
        End If

        If Trim(CertAttrRecord.Form) = "0301" Then
            sBtnIbHistory.Visible = True
            sBtnIbHistory.BringToFront()   ' it lies under the disabled sBtnTongSeek, and Mono passes no click through a disabled button
        Else
            sBtnIbHistory.Visible = False
        End If
    End Sub

    Private Sub JindanBtnEnabled()
        Select Case CertAttrRecord.Form
            Case "0201", "0202", "0206", "0301", "0302", "0303", "0304", "0305", "0306", "0307", "0501", "0503"
                sBtnJindan.Enabled = True
            Case Else
                sBtnJindan.Enabled = False
        End Select
    End Sub

    Private Sub CarRequestAuthChk()

        '구서식 교통사고환자 진료의뢰서 권한 & 이력 존재시 신서식 교통사고환자 진료의뢰서 권한 & 이력 변환
        CertAuthDataAdd("carrequest", "0501", "0504", "교통사고환자 진료의뢰서")
        '구 자료 존재시 신서식 교통사고환자진료의뢰서2 권한  & 이력 변환 
        CertAuthDataAdd("carrequest2", "0504", "0505", "교통사고환자 진료의뢰서2")
    End Sub
    Private Sub SamangRequestAuthChk()

        '구서식 권한 & 이력 존재시 신서식 감염병환자등 사망신고서 권한 & 이력 변환
        CertAuthDataAdd("samangrequest", "0105", "0933", "감염병환자등 사망신고서")
    End Sub

    ''' <summary>
    ''' This is a one-time move of permissions from CertNum to ReplaceCertNum, guarded by a
    ''' base-list flag under "JJM". The flag is set only when at least one user was copied, so with
    ''' no matching users the query runs again on every call.
    ''' </summary>
    Private Sub CertAuthDataAdd(ByVal BaselistName As String, ByVal CertNum As String, ByVal ReplaceCertNum As String, ByVal ReplaceCertName As String)
        Dim M_Sql As String
        Dim oRsAuth As DataTable
        If clsBaseList.Exists("JJM", BaselistName) = False Then
            '구서식 권한존재시 
            M_Sql = String.Format(" SELECT cua_id FROM ceruserauth 
                                           WHERE cua_form = '{0}' 
                                           AND (cua_auth = '1' or cua_read = '1')
                                           AND cua_dc <> '1'
                                           ORDER BY cua_id ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(CertNum))


            ' Only users with auth or read on the old form, and not marked dc, are selected. Each
            ' one gets the new form with auth '1' and read '0'.
            oRsAuth = My_SELECT(DbConnection, M_Sql, modCommon.WSREC.DBDir)
            If oRsAuth.Rows.Count > 0 Then

                For Each R As DataRow In oRsAuth.Rows
                    Dim oId As String = Trim(R("cua_id") & "")
                    ' Each copied row takes the next sequence for that user. For example, a
                    ' highest existing cua_seq of 4 gives 5.
                    Dim NewSeq As Long = MaxSeqSeek(oId) + 1
                    Dim SafeId As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(oId)
                    ' REPLACE INTO overwrites any row with the same key instead of failing on a
                    ' duplicate. Every text value goes through EscapeString before it is placed in
                    ' the SQL.
                    M_Sql = String.Format(" REPLACE INTO ceruserauth
                                                    ( cua_form, cua_formname, cua_id, cua_seq, cua_auth, cua_read, cua_insert, cua_delete, cua_print, cua_certyn, cua_dc,
                                                    cua_inuser, cua_upuser, cua_dcuser, cua_indate, cua_update, cua_dcdate, cua_insign, cua_upsign, cua_dcsign, cua_incert,
                                                    cua_upcert, cua_dccert, cua_etc1, cua_etc2, cua_etc3, cua_etc4, cua_etc5 )
                                                    VALUES (
                                                    '{0}', '{1}', '{2}', {3}, '1', '0', '0', '0', '0', '0', '0',
                                                    '{4}', '', '', DATE_FORMAT(now(),'%Y%m%d%H%i%s') , '' , '' , NULL , NULL , NULL , '' , 
                                                    '' , '' , '' , '' , '' , '' , '' ) ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(ReplaceCertNum), MySql.Data.MySqlClient.MySqlHelper.EscapeString(ReplaceCertName), SafeId, NewSeq, SafeId)
                    My_EXECUTE(DbConnection, M_Sql, modCommon.WSREC.DBDir)
                Next

                clsBaseList.Replace("JJM", BaselistName)
            End If
            ' The DataTable is disposed whether or not any rows were copied.
            oRsAuth.Dispose()
            oRsAuth = Nothing

        End If
    End Sub

    Private Sub txtRelationship_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRelationship.KeyDown
        If e.KeyCode = Keys.Return Then
            txtSinchungUser.Focus()
        End If
    End Sub
    Private Sub txtSinchungUser_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSinchungUser.KeyDown
        If e.KeyCode = Keys.Return Then
            sprForm.Focus()
        End If
    End Sub

    Private Sub sBtnCerEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sBtnCerEdit.Click
        Dim F As New Frm서식편집
        F.Show()
    End Sub

    Private Sub sBtnSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sBtnSeek.Click
        ' The first four characters of the combo text are taken as the form code. Seek passes
        ' False and All passes True.
        History(Strings.Left(cmbGubun.Text, 4), False)
    End Sub

    Private Sub sBtnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sBtnAll.Click
        History(Strings.Left(cmbGubun.Text, 4), True)
    End Sub

    Private Sub sBtnListPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sBtnListPrint.Click
        Dim StrYmd As String
        Dim Header As String
        Dim SubHeader As String
        Dim M_Sosokja As String
        Dim EndLine As String
        Dim PrintSaup As String

        PrintSaup = Trim(CertAttrRecord.Saup & "")
        ' An empty site code falls back to "01", which CInt turns into index 1 of WKSREC for the
        ' footer's name and phone number.
        If PrintSaup = "" Then
            PrintSaup = "01"
        End If
        ' Printing stops with a message when the list has no rows, so a search must be run first.
        If sprList.ActiveSheet.RowCount <= 0 Then
            Msg("출력 할 제증명리스트가 존재하지 않습니다. 조회 후 출력하세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub


        With sprList.ActiveSheet

            ' Column 1 is widened to fit its content before printing, so values in it print in
            ' full.
            .SetColumnWidth(1, .GetPreferredColumnWidth(1) * 1.0F)
            StrYmd = "기간 : " & StartDate.Text & "~" & dtpEymd.Text & " "
            ' These are Spread print codes. /c, /l and /r align the text, /n starts a new line,
            ' /fn, /fz and /fb set the font name, size and bold, and /p///pc prints the current
            ' page over the page count.
            Header = "/c/fn""돋움""/fz""18""/fb1/fu1/fs1/f1 제 증 명 리 스 트"
            EndLine = "/l/fz""15"" /n"
            SubHeader = "/l/fn""돋움""/fz""10""/fb1/fu0/fs2/f2 출력일자 : " & Format(DateTime.Now, "yyyy-MM-dd") & "/c/fn""돋움""/fz""10""/fb1/fu0/fs2/f2" & StrYmd & "/r/fn""돋움""/fz""10""/fb1/fu0/fs2/f2 페이지: /p///pc"
            .PrintInfo.Header = Header & EndLine & EndLine & SubHeader & EndLine
            .PrintInfo.Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            .PrintInfo.PrintType = FarPoint.Win.Spread.PrintType.All
            .PrintInfo.ZoomFactor = 1.1
            .PrintInfo.Margin.Left = 35
            .PrintInfo.ShowColor = True
            M_Sosokja = "/r/fn""돋움""/fz""14""/fb1/fu0/fs2/f2" & WKSREC(CInt(PrintSaup)).Myung1 & EndLine & "/r/fn""돋움""/fz""12""/fb1/fu0/fs2/f2" & WKSREC(CInt(PrintSaup)).TelNo

            .PrintInfo.Footer = M_Sosokja
            sprList.PrintSheet(0)
        End With
    End Sub

    Private Sub sBtnWjSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sBtnWjSeek.Click
        Dim WjSno As String
        Dim WjID As String
        Dim WjJumin As String
        Dim M_str As String = ""

        DllReflection("pelnodexSeek.dll", "clsSeek").InjukSearch(WSREC, DbConnection, "수진자명", M_str, "")

        If Trim(M_str) <> "" Then
            ' The search returns one fixed-layout string: characters 1–8 are WjSno, 9–10 are WjID
            ' and the rest from 11 on is WjJumin. An empty result leaves the chart unchanged.
            WjSno = Strings.Left(M_str, 8)
            WjID = Mid(M_str, 9, 2)
            WjJumin = Mid(M_str, 11)

            WjJumin = cSunameSeek(WjSno, WjJumin)
            txtChartSet(False, WjSno, WjID, WjJumin)
        End If
    End Sub
End Class
